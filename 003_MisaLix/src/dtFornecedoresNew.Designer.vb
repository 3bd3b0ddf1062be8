Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dtFornecedoresNew"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dtFornecedoresNew
    Inherits Global.System.Data.DataSet
    
    Private tablegw_fornecedores As gw_fornecedoresDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("gw_fornecedores")) Is Nothing) Then
                MyBase.Tables.Add(New gw_fornecedoresDataTable(ds.Tables("gw_fornecedores")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property gw_fornecedores() As gw_fornecedoresDataTable
        Get
            Return Me.tablegw_fornecedores
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dtFornecedoresNew = CType(MyBase.Clone,dtFornecedoresNew)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("gw_fornecedores")) Is Nothing) Then
                MyBase.Tables.Add(New gw_fornecedoresDataTable(ds.Tables("gw_fornecedores")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablegw_fornecedores = CType(MyBase.Tables("gw_fornecedores"),gw_fornecedoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegw_fornecedores) Is Nothing) Then
                Me.tablegw_fornecedores.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dtFornecedoresNew"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dtFornecedoresNew.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablegw_fornecedores = New gw_fornecedoresDataTable()
        MyBase.Tables.Add(Me.tablegw_fornecedores)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegw_fornecedores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dtFornecedoresNew = New dtFornecedoresNew()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub gw_fornecedoresRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_fornecedoresRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class gw_fornecedoresDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_fornecedoresRow)
        
        Private columncodigo As Global.System.Data.DataColumn
        
        Private columnfantasia As Global.System.Data.DataColumn
        
        Private columnrazao As Global.System.Data.DataColumn
        
        Private columncep As Global.System.Data.DataColumn
        
        Private columnendereco As Global.System.Data.DataColumn
        
        Private columnnumero As Global.System.Data.DataColumn
        
        Private columncomplemento As Global.System.Data.DataColumn
        
        Private columnreferencia As Global.System.Data.DataColumn
        
        Private columnbairro As Global.System.Data.DataColumn
        
        Private columncidade As Global.System.Data.DataColumn
        
        Private columnestado As Global.System.Data.DataColumn
        
        Private columnuf As Global.System.Data.DataColumn
        
        Private columnemail_compras As Global.System.Data.DataColumn
        
        Private columnemail_financeiro As Global.System.Data.DataColumn
        
        Private columnsite As Global.System.Data.DataColumn
        
        Private columncnpj As Global.System.Data.DataColumn
        
        Private columnie As Global.System.Data.DataColumn
        
        Private columncontato_compras As Global.System.Data.DataColumn
        
        Private columntelefone_compras As Global.System.Data.DataColumn
        
        Private columnramal_compras As Global.System.Data.DataColumn
        
        Private columncontato_financeiro As Global.System.Data.DataColumn
        
        Private columntelefone_financeiro As Global.System.Data.DataColumn
        
        Private columnramal_financeiro As Global.System.Data.DataColumn
        
        Private columndata_cadastro As Global.System.Data.DataColumn
        
        Private columnplano1 As Global.System.Data.DataColumn
        
        Private columnplano2 As Global.System.Data.DataColumn
        
        Private columnobs As Global.System.Data.DataColumn
        
        Private columnminimo_entrega As Global.System.Data.DataColumn
        
        Private columnprazo_entrega As Global.System.Data.DataColumn
        
        Private columndesativado As Global.System.Data.DataColumn
        
        Private columnnome_loja As Global.System.Data.DataColumn
        
        Private columndddfixovendedor As Global.System.Data.DataColumn
        
        Private columndddfixofinanceiro As Global.System.Data.DataColumn
        
        Private columndddcelularvendedor As Global.System.Data.DataColumn
        
        Private columndddcelularfinanceiro As Global.System.Data.DataColumn
        
        Private columnceluarvendedor As Global.System.Data.DataColumn
        
        Private columncelularfinanceiro As Global.System.Data.DataColumn
        
        Private columninscricao_municipal As Global.System.Data.DataColumn
        
        Private columnins_est_sub_trib As Global.System.Data.DataColumn
        
        Private columnplano3 As Global.System.Data.DataColumn
        
        Private columnplano4 As Global.System.Data.DataColumn
        
        Private columndddfixo_empresa As Global.System.Data.DataColumn
        
        Private columntelefone_empresa As Global.System.Data.DataColumn
        
        Private columnemail_empresa As Global.System.Data.DataColumn
        
        Private columndias_pagamento As Global.System.Data.DataColumn
        
        Private columnramo As Global.System.Data.DataColumn
        
        Private columndata_atualizacao As Global.System.Data.DataColumn
        
        Private columntipo_fornecedor As Global.System.Data.DataColumn
        
        Private columnindicador_ie As Global.System.Data.DataColumn
        
        Private columnplano1_receita As Global.System.Data.DataColumn
        
        Private columnplano2_receita As Global.System.Data.DataColumn
        
        Private columnplano3_receita As Global.System.Data.DataColumn
        
        Private columnplano4_receita As Global.System.Data.DataColumn
        
        Private columncodigo_banco As Global.System.Data.DataColumn
        
        Private columnnome_banco As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "gw_fornecedores"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fantasiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfantasia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property razaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrazao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncep
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enderecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendereco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property complementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomplemento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property referenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bairroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbairro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property estadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ufColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property email_comprasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail_compras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property email_financeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail_financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property siteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cnpjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncnpj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property contato_comprasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontato_compras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telefone_comprasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefone_compras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ramal_comprasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnramal_compras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property contato_financeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontato_financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telefone_financeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefone_financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ramal_financeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnramal_financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_cadastroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_cadastro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property obsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property minimo_entregaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnminimo_entrega
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property prazo_entregaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprazo_entrega
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property desativadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesativado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_lojaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_loja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dddfixovendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndddfixovendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dddfixofinanceiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndddfixofinanceiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dddcelularvendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndddcelularvendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dddcelularfinanceiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndddcelularfinanceiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property celuarvendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnceluarvendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property celularfinanceiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncelularfinanceiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property inscricao_municipalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninscricao_municipal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ins_est_sub_tribColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnins_est_sub_trib
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dddfixo_empresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndddfixo_empresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telefone_empresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefone_empresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property email_empresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail_empresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dias_pagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndias_pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ramoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnramo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_atualizacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_atualizacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipo_fornecedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_fornecedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indicador_ieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindicador_ie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano1_receitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano1_receita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano2_receitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano2_receita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano3_receitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano3_receita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plano4_receitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplano4_receita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_bancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_bancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As gw_fornecedoresRow
            Get
                Return CType(Me.Rows(index),gw_fornecedoresRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_fornecedoresRowChanging As gw_fornecedoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_fornecedoresRowChanged As gw_fornecedoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_fornecedoresRowDeleting As gw_fornecedoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_fornecedoresRowDeleted As gw_fornecedoresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_fornecedoresRow(ByVal row As gw_fornecedoresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_fornecedoresRow( _
                    ByVal fantasia As String,  _
                    ByVal razao As String,  _
                    ByVal cep As String,  _
                    ByVal endereco As String,  _
                    ByVal numero As String,  _
                    ByVal complemento As String,  _
                    ByVal referencia As String,  _
                    ByVal bairro As String,  _
                    ByVal cidade As String,  _
                    ByVal estado As String,  _
                    ByVal uf As String,  _
                    ByVal email_compras As String,  _
                    ByVal email_financeiro As String,  _
                    ByVal site As String,  _
                    ByVal cnpj As String,  _
                    ByVal ie As String,  _
                    ByVal contato_compras As String,  _
                    ByVal telefone_compras As String,  _
                    ByVal ramal_compras As String,  _
                    ByVal contato_financeiro As String,  _
                    ByVal telefone_financeiro As String,  _
                    ByVal ramal_financeiro As String,  _
                    ByVal data_cadastro As Date,  _
                    ByVal plano1 As String,  _
                    ByVal plano2 As String,  _
                    ByVal obs As String,  _
                    ByVal minimo_entrega As Double,  _
                    ByVal prazo_entrega As Long,  _
                    ByVal desativado As Integer,  _
                    ByVal nome_loja As String,  _
                    ByVal dddfixovendedor As String,  _
                    ByVal dddfixofinanceiro As String,  _
                    ByVal dddcelularvendedor As String,  _
                    ByVal dddcelularfinanceiro As String,  _
                    ByVal celuarvendedor As String,  _
                    ByVal celularfinanceiro As String,  _
                    ByVal inscricao_municipal As String,  _
                    ByVal ins_est_sub_trib As String,  _
                    ByVal plano3 As String,  _
                    ByVal plano4 As String,  _
                    ByVal dddfixo_empresa As String,  _
                    ByVal telefone_empresa As String,  _
                    ByVal email_empresa As String,  _
                    ByVal dias_pagamento As String,  _
                    ByVal ramo As String,  _
                    ByVal data_atualizacao As Date,  _
                    ByVal tipo_fornecedor As String,  _
                    ByVal indicador_ie As String,  _
                    ByVal plano1_receita As String,  _
                    ByVal plano2_receita As String,  _
                    ByVal plano3_receita As String,  _
                    ByVal plano4_receita As String,  _
                    ByVal codigo_banco As String,  _
                    ByVal nome_banco As String) As gw_fornecedoresRow
            Dim rowgw_fornecedoresRow As gw_fornecedoresRow = CType(Me.NewRow,gw_fornecedoresRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fantasia, razao, cep, endereco, numero, complemento, referencia, bairro, cidade, estado, uf, email_compras, email_financeiro, site, cnpj, ie, contato_compras, telefone_compras, ramal_compras, contato_financeiro, telefone_financeiro, ramal_financeiro, data_cadastro, plano1, plano2, obs, minimo_entrega, prazo_entrega, desativado, nome_loja, dddfixovendedor, dddfixofinanceiro, dddcelularvendedor, dddcelularfinanceiro, celuarvendedor, celularfinanceiro, inscricao_municipal, ins_est_sub_trib, plano3, plano4, dddfixo_empresa, telefone_empresa, email_empresa, dias_pagamento, ramo, data_atualizacao, tipo_fornecedor, indicador_ie, plano1_receita, plano2_receita, plano3_receita, plano4_receita, codigo_banco, nome_banco}
            rowgw_fornecedoresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_fornecedoresRow)
            Return rowgw_fornecedoresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBycodigo(ByVal codigo As Long) As gw_fornecedoresRow
            Return CType(Me.Rows.Find(New Object() {codigo}),gw_fornecedoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_fornecedoresDataTable = CType(MyBase.Clone,gw_fornecedoresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_fornecedoresDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columncodigo = MyBase.Columns("codigo")
            Me.columnfantasia = MyBase.Columns("fantasia")
            Me.columnrazao = MyBase.Columns("razao")
            Me.columncep = MyBase.Columns("cep")
            Me.columnendereco = MyBase.Columns("endereco")
            Me.columnnumero = MyBase.Columns("numero")
            Me.columncomplemento = MyBase.Columns("complemento")
            Me.columnreferencia = MyBase.Columns("referencia")
            Me.columnbairro = MyBase.Columns("bairro")
            Me.columncidade = MyBase.Columns("cidade")
            Me.columnestado = MyBase.Columns("estado")
            Me.columnuf = MyBase.Columns("uf")
            Me.columnemail_compras = MyBase.Columns("email_compras")
            Me.columnemail_financeiro = MyBase.Columns("email_financeiro")
            Me.columnsite = MyBase.Columns("site")
            Me.columncnpj = MyBase.Columns("cnpj")
            Me.columnie = MyBase.Columns("ie")
            Me.columncontato_compras = MyBase.Columns("contato_compras")
            Me.columntelefone_compras = MyBase.Columns("telefone_compras")
            Me.columnramal_compras = MyBase.Columns("ramal_compras")
            Me.columncontato_financeiro = MyBase.Columns("contato_financeiro")
            Me.columntelefone_financeiro = MyBase.Columns("telefone_financeiro")
            Me.columnramal_financeiro = MyBase.Columns("ramal_financeiro")
            Me.columndata_cadastro = MyBase.Columns("data_cadastro")
            Me.columnplano1 = MyBase.Columns("plano1")
            Me.columnplano2 = MyBase.Columns("plano2")
            Me.columnobs = MyBase.Columns("obs")
            Me.columnminimo_entrega = MyBase.Columns("minimo_entrega")
            Me.columnprazo_entrega = MyBase.Columns("prazo_entrega")
            Me.columndesativado = MyBase.Columns("desativado")
            Me.columnnome_loja = MyBase.Columns("nome_loja")
            Me.columndddfixovendedor = MyBase.Columns("dddfixovendedor")
            Me.columndddfixofinanceiro = MyBase.Columns("dddfixofinanceiro")
            Me.columndddcelularvendedor = MyBase.Columns("dddcelularvendedor")
            Me.columndddcelularfinanceiro = MyBase.Columns("dddcelularfinanceiro")
            Me.columnceluarvendedor = MyBase.Columns("celuarvendedor")
            Me.columncelularfinanceiro = MyBase.Columns("celularfinanceiro")
            Me.columninscricao_municipal = MyBase.Columns("inscricao_municipal")
            Me.columnins_est_sub_trib = MyBase.Columns("ins_est_sub_trib")
            Me.columnplano3 = MyBase.Columns("plano3")
            Me.columnplano4 = MyBase.Columns("plano4")
            Me.columndddfixo_empresa = MyBase.Columns("dddfixo_empresa")
            Me.columntelefone_empresa = MyBase.Columns("telefone_empresa")
            Me.columnemail_empresa = MyBase.Columns("email_empresa")
            Me.columndias_pagamento = MyBase.Columns("dias_pagamento")
            Me.columnramo = MyBase.Columns("ramo")
            Me.columndata_atualizacao = MyBase.Columns("data_atualizacao")
            Me.columntipo_fornecedor = MyBase.Columns("tipo_fornecedor")
            Me.columnindicador_ie = MyBase.Columns("indicador_ie")
            Me.columnplano1_receita = MyBase.Columns("plano1_receita")
            Me.columnplano2_receita = MyBase.Columns("plano2_receita")
            Me.columnplano3_receita = MyBase.Columns("plano3_receita")
            Me.columnplano4_receita = MyBase.Columns("plano4_receita")
            Me.columncodigo_banco = MyBase.Columns("codigo_banco")
            Me.columnnome_banco = MyBase.Columns("nome_banco")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columncodigo = New Global.System.Data.DataColumn("codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo)
            Me.columnfantasia = New Global.System.Data.DataColumn("fantasia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfantasia)
            Me.columnrazao = New Global.System.Data.DataColumn("razao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazao)
            Me.columncep = New Global.System.Data.DataColumn("cep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncep)
            Me.columnendereco = New Global.System.Data.DataColumn("endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendereco)
            Me.columnnumero = New Global.System.Data.DataColumn("numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero)
            Me.columncomplemento = New Global.System.Data.DataColumn("complemento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomplemento)
            Me.columnreferencia = New Global.System.Data.DataColumn("referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreferencia)
            Me.columnbairro = New Global.System.Data.DataColumn("bairro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbairro)
            Me.columncidade = New Global.System.Data.DataColumn("cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncidade)
            Me.columnestado = New Global.System.Data.DataColumn("estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestado)
            Me.columnuf = New Global.System.Data.DataColumn("uf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuf)
            Me.columnemail_compras = New Global.System.Data.DataColumn("email_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail_compras)
            Me.columnemail_financeiro = New Global.System.Data.DataColumn("email_financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail_financeiro)
            Me.columnsite = New Global.System.Data.DataColumn("site", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsite)
            Me.columncnpj = New Global.System.Data.DataColumn("cnpj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncnpj)
            Me.columnie = New Global.System.Data.DataColumn("ie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnie)
            Me.columncontato_compras = New Global.System.Data.DataColumn("contato_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontato_compras)
            Me.columntelefone_compras = New Global.System.Data.DataColumn("telefone_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelefone_compras)
            Me.columnramal_compras = New Global.System.Data.DataColumn("ramal_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnramal_compras)
            Me.columncontato_financeiro = New Global.System.Data.DataColumn("contato_financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontato_financeiro)
            Me.columntelefone_financeiro = New Global.System.Data.DataColumn("telefone_financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelefone_financeiro)
            Me.columnramal_financeiro = New Global.System.Data.DataColumn("ramal_financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnramal_financeiro)
            Me.columndata_cadastro = New Global.System.Data.DataColumn("data_cadastro", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_cadastro)
            Me.columnplano1 = New Global.System.Data.DataColumn("plano1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano1)
            Me.columnplano2 = New Global.System.Data.DataColumn("plano2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano2)
            Me.columnobs = New Global.System.Data.DataColumn("obs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobs)
            Me.columnminimo_entrega = New Global.System.Data.DataColumn("minimo_entrega", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnminimo_entrega)
            Me.columnprazo_entrega = New Global.System.Data.DataColumn("prazo_entrega", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprazo_entrega)
            Me.columndesativado = New Global.System.Data.DataColumn("desativado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesativado)
            Me.columnnome_loja = New Global.System.Data.DataColumn("nome_loja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_loja)
            Me.columndddfixovendedor = New Global.System.Data.DataColumn("dddfixovendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndddfixovendedor)
            Me.columndddfixofinanceiro = New Global.System.Data.DataColumn("dddfixofinanceiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndddfixofinanceiro)
            Me.columndddcelularvendedor = New Global.System.Data.DataColumn("dddcelularvendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndddcelularvendedor)
            Me.columndddcelularfinanceiro = New Global.System.Data.DataColumn("dddcelularfinanceiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndddcelularfinanceiro)
            Me.columnceluarvendedor = New Global.System.Data.DataColumn("celuarvendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnceluarvendedor)
            Me.columncelularfinanceiro = New Global.System.Data.DataColumn("celularfinanceiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncelularfinanceiro)
            Me.columninscricao_municipal = New Global.System.Data.DataColumn("inscricao_municipal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninscricao_municipal)
            Me.columnins_est_sub_trib = New Global.System.Data.DataColumn("ins_est_sub_trib", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnins_est_sub_trib)
            Me.columnplano3 = New Global.System.Data.DataColumn("plano3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano3)
            Me.columnplano4 = New Global.System.Data.DataColumn("plano4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano4)
            Me.columndddfixo_empresa = New Global.System.Data.DataColumn("dddfixo_empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndddfixo_empresa)
            Me.columntelefone_empresa = New Global.System.Data.DataColumn("telefone_empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelefone_empresa)
            Me.columnemail_empresa = New Global.System.Data.DataColumn("email_empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail_empresa)
            Me.columndias_pagamento = New Global.System.Data.DataColumn("dias_pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndias_pagamento)
            Me.columnramo = New Global.System.Data.DataColumn("ramo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnramo)
            Me.columndata_atualizacao = New Global.System.Data.DataColumn("data_atualizacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_atualizacao)
            Me.columntipo_fornecedor = New Global.System.Data.DataColumn("tipo_fornecedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_fornecedor)
            Me.columnindicador_ie = New Global.System.Data.DataColumn("indicador_ie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindicador_ie)
            Me.columnplano1_receita = New Global.System.Data.DataColumn("plano1_receita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano1_receita)
            Me.columnplano2_receita = New Global.System.Data.DataColumn("plano2_receita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano2_receita)
            Me.columnplano3_receita = New Global.System.Data.DataColumn("plano3_receita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano3_receita)
            Me.columnplano4_receita = New Global.System.Data.DataColumn("plano4_receita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano4_receita)
            Me.columncodigo_banco = New Global.System.Data.DataColumn("codigo_banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_banco)
            Me.columnnome_banco = New Global.System.Data.DataColumn("nome_banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_banco)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigo}, true))
            Me.columncodigo.AutoIncrement = true
            Me.columncodigo.AutoIncrementSeed = -1
            Me.columncodigo.AutoIncrementStep = -1
            Me.columncodigo.AllowDBNull = false
            Me.columncodigo.Unique = true
            Me.columnfantasia.AllowDBNull = false
            Me.columnfantasia.MaxLength = 100
            Me.columnrazao.AllowDBNull = false
            Me.columnrazao.MaxLength = 100
            Me.columncep.AllowDBNull = false
            Me.columncep.MaxLength = 8
            Me.columnendereco.AllowDBNull = false
            Me.columnendereco.MaxLength = 100
            Me.columnnumero.AllowDBNull = false
            Me.columnnumero.MaxLength = 100
            Me.columncomplemento.AllowDBNull = false
            Me.columncomplemento.MaxLength = 100
            Me.columnreferencia.AllowDBNull = false
            Me.columnreferencia.MaxLength = 100
            Me.columnbairro.AllowDBNull = false
            Me.columnbairro.MaxLength = 100
            Me.columncidade.AllowDBNull = false
            Me.columncidade.MaxLength = 100
            Me.columnestado.AllowDBNull = false
            Me.columnestado.MaxLength = 100
            Me.columnuf.AllowDBNull = false
            Me.columnuf.MaxLength = 2
            Me.columnemail_compras.AllowDBNull = false
            Me.columnemail_compras.MaxLength = 100
            Me.columnemail_financeiro.AllowDBNull = false
            Me.columnemail_financeiro.MaxLength = 100
            Me.columnsite.AllowDBNull = false
            Me.columnsite.MaxLength = 100
            Me.columncnpj.AllowDBNull = false
            Me.columncnpj.MaxLength = 100
            Me.columnie.AllowDBNull = false
            Me.columnie.MaxLength = 100
            Me.columncontato_compras.AllowDBNull = false
            Me.columncontato_compras.MaxLength = 100
            Me.columntelefone_compras.AllowDBNull = false
            Me.columntelefone_compras.MaxLength = 100
            Me.columnramal_compras.AllowDBNull = false
            Me.columnramal_compras.MaxLength = 100
            Me.columncontato_financeiro.AllowDBNull = false
            Me.columncontato_financeiro.MaxLength = 100
            Me.columntelefone_financeiro.AllowDBNull = false
            Me.columntelefone_financeiro.MaxLength = 100
            Me.columnramal_financeiro.AllowDBNull = false
            Me.columnramal_financeiro.MaxLength = 100
            Me.columndata_cadastro.AllowDBNull = false
            Me.columnplano1.AllowDBNull = false
            Me.columnplano1.MaxLength = 100
            Me.columnplano2.AllowDBNull = false
            Me.columnplano2.MaxLength = 100
            Me.columnobs.AllowDBNull = false
            Me.columnobs.MaxLength = 500
            Me.columnminimo_entrega.AllowDBNull = false
            Me.columnprazo_entrega.AllowDBNull = false
            Me.columndesativado.AllowDBNull = false
            Me.columnnome_loja.AllowDBNull = false
            Me.columnnome_loja.MaxLength = 100
            Me.columndddfixovendedor.AllowDBNull = false
            Me.columndddfixovendedor.MaxLength = 2
            Me.columndddfixofinanceiro.AllowDBNull = false
            Me.columndddfixofinanceiro.MaxLength = 2
            Me.columndddcelularvendedor.AllowDBNull = false
            Me.columndddcelularvendedor.MaxLength = 2
            Me.columndddcelularfinanceiro.AllowDBNull = false
            Me.columndddcelularfinanceiro.MaxLength = 2
            Me.columnceluarvendedor.AllowDBNull = false
            Me.columnceluarvendedor.MaxLength = 10
            Me.columncelularfinanceiro.AllowDBNull = false
            Me.columncelularfinanceiro.MaxLength = 10
            Me.columninscricao_municipal.AllowDBNull = false
            Me.columninscricao_municipal.MaxLength = 100
            Me.columnins_est_sub_trib.AllowDBNull = false
            Me.columnins_est_sub_trib.MaxLength = 100
            Me.columnplano3.AllowDBNull = false
            Me.columnplano3.MaxLength = 100
            Me.columnplano4.AllowDBNull = false
            Me.columnplano4.MaxLength = 100
            Me.columndddfixo_empresa.AllowDBNull = false
            Me.columndddfixo_empresa.MaxLength = 100
            Me.columntelefone_empresa.AllowDBNull = false
            Me.columntelefone_empresa.MaxLength = 100
            Me.columnemail_empresa.AllowDBNull = false
            Me.columnemail_empresa.MaxLength = 100
            Me.columndias_pagamento.AllowDBNull = false
            Me.columndias_pagamento.MaxLength = 100
            Me.columnramo.AllowDBNull = false
            Me.columnramo.MaxLength = 100
            Me.columndata_atualizacao.AllowDBNull = false
            Me.columntipo_fornecedor.AllowDBNull = false
            Me.columntipo_fornecedor.MaxLength = 100
            Me.columnindicador_ie.AllowDBNull = false
            Me.columnindicador_ie.MaxLength = 100
            Me.columnplano1_receita.AllowDBNull = false
            Me.columnplano1_receita.MaxLength = 100
            Me.columnplano2_receita.AllowDBNull = false
            Me.columnplano2_receita.MaxLength = 100
            Me.columnplano3_receita.AllowDBNull = false
            Me.columnplano3_receita.MaxLength = 100
            Me.columnplano4_receita.AllowDBNull = false
            Me.columnplano4_receita.MaxLength = 100
            Me.columncodigo_banco.AllowDBNull = false
            Me.columncodigo_banco.MaxLength = 100
            Me.columnnome_banco.AllowDBNull = false
            Me.columnnome_banco.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_fornecedoresRow() As gw_fornecedoresRow
            Return CType(Me.NewRow,gw_fornecedoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_fornecedoresRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_fornecedoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.gw_fornecedoresRowChangedEvent) Is Nothing) Then
                RaiseEvent gw_fornecedoresRowChanged(Me, New gw_fornecedoresRowChangeEvent(CType(e.Row,gw_fornecedoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.gw_fornecedoresRowChangingEvent) Is Nothing) Then
                RaiseEvent gw_fornecedoresRowChanging(Me, New gw_fornecedoresRowChangeEvent(CType(e.Row,gw_fornecedoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.gw_fornecedoresRowDeletedEvent) Is Nothing) Then
                RaiseEvent gw_fornecedoresRowDeleted(Me, New gw_fornecedoresRowChangeEvent(CType(e.Row,gw_fornecedoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.gw_fornecedoresRowDeletingEvent) Is Nothing) Then
                RaiseEvent gw_fornecedoresRowDeleting(Me, New gw_fornecedoresRowChangeEvent(CType(e.Row,gw_fornecedoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_fornecedoresRow(ByVal row As gw_fornecedoresRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dtFornecedoresNew = New dtFornecedoresNew()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "gw_fornecedoresDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class gw_fornecedoresRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_fornecedores As gw_fornecedoresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_fornecedores = CType(Me.Table,gw_fornecedoresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo() As Long
            Get
                Return CType(Me(Me.tablegw_fornecedores.codigoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_fornecedores.codigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fantasia() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.fantasiaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.fantasiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property razao() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.razaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.razaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cep() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.cepColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.cepColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property endereco() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.enderecoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.enderecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.numeroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property complemento() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.complementoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.complementoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property referencia() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.referenciaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.referenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bairro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.bairroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.bairroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cidade() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.cidadeColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.cidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property estado() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.estadoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property uf() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ufColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ufColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email_compras() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.email_comprasColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.email_comprasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email_financeiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.email_financeiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.email_financeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property site() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.siteColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.siteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cnpj() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.cnpjColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.cnpjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ie() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ieColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property contato_compras() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.contato_comprasColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.contato_comprasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefone_compras() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.telefone_comprasColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.telefone_comprasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ramal_compras() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ramal_comprasColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ramal_comprasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property contato_financeiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.contato_financeiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.contato_financeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefone_financeiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.telefone_financeiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.telefone_financeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ramal_financeiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ramal_financeiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ramal_financeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_cadastro() As Date
            Get
                Return CType(Me(Me.tablegw_fornecedores.data_cadastroColumn),Date)
            End Get
            Set
                Me(Me.tablegw_fornecedores.data_cadastroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano1() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano1Column),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano2() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano2Column),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property obs() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.obsColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.obsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property minimo_entrega() As Double
            Get
                Return CType(Me(Me.tablegw_fornecedores.minimo_entregaColumn),Double)
            End Get
            Set
                Me(Me.tablegw_fornecedores.minimo_entregaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property prazo_entrega() As Long
            Get
                Return CType(Me(Me.tablegw_fornecedores.prazo_entregaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_fornecedores.prazo_entregaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property desativado() As Integer
            Get
                Return CType(Me(Me.tablegw_fornecedores.desativadoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_fornecedores.desativadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_loja() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.nome_lojaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.nome_lojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dddfixovendedor() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dddfixovendedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dddfixovendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dddfixofinanceiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dddfixofinanceiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dddfixofinanceiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dddcelularvendedor() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dddcelularvendedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dddcelularvendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dddcelularfinanceiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dddcelularfinanceiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dddcelularfinanceiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property celuarvendedor() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.celuarvendedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.celuarvendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property celularfinanceiro() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.celularfinanceiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.celularfinanceiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property inscricao_municipal() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.inscricao_municipalColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.inscricao_municipalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ins_est_sub_trib() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ins_est_sub_tribColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ins_est_sub_tribColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano3() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano3Column),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano4() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano4Column),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dddfixo_empresa() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dddfixo_empresaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dddfixo_empresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefone_empresa() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.telefone_empresaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.telefone_empresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email_empresa() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.email_empresaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.email_empresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dias_pagamento() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.dias_pagamentoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.dias_pagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ramo() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.ramoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.ramoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_atualizacao() As Date
            Get
                Return CType(Me(Me.tablegw_fornecedores.data_atualizacaoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_fornecedores.data_atualizacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_fornecedor() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.tipo_fornecedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.tipo_fornecedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indicador_ie() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.indicador_ieColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.indicador_ieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano1_receita() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano1_receitaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano1_receitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano2_receita() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano2_receitaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano2_receitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano3_receita() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano3_receitaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano3_receitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plano4_receita() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.plano4_receitaColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.plano4_receitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_banco() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.codigo_bancoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.codigo_bancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_banco() As String
            Get
                Return CType(Me(Me.tablegw_fornecedores.nome_bancoColumn),String)
            End Get
            Set
                Me(Me.tablegw_fornecedores.nome_bancoColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class gw_fornecedoresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As gw_fornecedoresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As gw_fornecedoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As gw_fornecedoresRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
