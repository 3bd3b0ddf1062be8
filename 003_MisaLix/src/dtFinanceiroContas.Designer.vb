Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dtFinanceiroContas"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dtFinanceiroContas
    Inherits Global.System.Data.DataSet
    
    Private tablegw_financeiro_contas As gw_financeiro_contasDataTable
    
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
            If (Not (ds.Tables("gw_financeiro_contas")) Is Nothing) Then
                MyBase.Tables.Add(New gw_financeiro_contasDataTable(ds.Tables("gw_financeiro_contas")))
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
    Public ReadOnly Property gw_financeiro_contas() As gw_financeiro_contasDataTable
        Get
            Return Me.tablegw_financeiro_contas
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
        Dim cln As dtFinanceiroContas = CType(MyBase.Clone,dtFinanceiroContas)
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
            If (Not (ds.Tables("gw_financeiro_contas")) Is Nothing) Then
                MyBase.Tables.Add(New gw_financeiro_contasDataTable(ds.Tables("gw_financeiro_contas")))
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
        Me.tablegw_financeiro_contas = CType(MyBase.Tables("gw_financeiro_contas"),gw_financeiro_contasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegw_financeiro_contas) Is Nothing) Then
                Me.tablegw_financeiro_contas.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dtFinanceiroContas"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dtFinanceiroContas.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablegw_financeiro_contas = New gw_financeiro_contasDataTable()
        MyBase.Tables.Add(Me.tablegw_financeiro_contas)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegw_financeiro_contas() As Boolean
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
        Dim ds As dtFinanceiroContas = New dtFinanceiroContas()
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
    Public Delegate Sub gw_financeiro_contasRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_financeiro_contasRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class gw_financeiro_contasDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_financeiro_contasRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnidloja As Global.System.Data.DataColumn
        
        Private columnsetor_financeiro As Global.System.Data.DataColumn
        
        Private columncodigo_credordevedor As Global.System.Data.DataColumn
        
        Private columnnome_fantasia As Global.System.Data.DataColumn
        
        Private columnsobrenome_razao As Global.System.Data.DataColumn
        
        Private columnliquido As Global.System.Data.DataColumn
        
        Private columndata_vencimento As Global.System.Data.DataColumn
        
        Private columnforma_pagamento As Global.System.Data.DataColumn
        
        Private columntipo_pagamento As Global.System.Data.DataColumn
        
        Private columndepartamento As Global.System.Data.DataColumn
        
        Private columnempresa_fantasia As Global.System.Data.DataColumn
        
        Private columnempresa_razao As Global.System.Data.DataColumn
        
        Private columnempresa_cnpj As Global.System.Data.DataColumn
        
        Private columnempresa_ie As Global.System.Data.DataColumn
        
        Private columnempresa_endereco As Global.System.Data.DataColumn
        
        Private columnempresa_numero As Global.System.Data.DataColumn
        
        Private columnempresa_complemento As Global.System.Data.DataColumn
        
        Private columnempresa_bairro As Global.System.Data.DataColumn
        
        Private columnempresa_cidade As Global.System.Data.DataColumn
        
        Private columnempresa_estado As Global.System.Data.DataColumn
        
        Private columnempresa_ddd As Global.System.Data.DataColumn
        
        Private columnempresa_telefone As Global.System.Data.DataColumn
        
        Private columnrecibo_numero As Global.System.Data.DataColumn
        
        Private columnrecibo_nome_credordevedor As Global.System.Data.DataColumn
        
        Private columnrecibo_valor_extenso As Global.System.Data.DataColumn
        
        Private columnpessoa_fisica As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columnobs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "gw_financeiro_contas"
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idlojaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidloja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property setor_financeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsetor_financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_credordevedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_credordevedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_fantasiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_fantasia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sobrenome_razaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsobrenome_razao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property liquidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnliquido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_vencimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_vencimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property forma_pagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnforma_pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipo_pagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property departamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndepartamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_fantasiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_fantasia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_razaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_razao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_cnpjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_cnpj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_ieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_ie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_enderecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_endereco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_numeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_complementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_complemento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_bairroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_bairro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_cidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_cidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_estadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_estado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_dddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_ddd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empresa_telefoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresa_telefone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property recibo_numeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrecibo_numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property recibo_nome_credordevedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrecibo_nome_credordevedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property recibo_valor_extensoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrecibo_valor_extenso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pessoa_fisicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpessoa_fisica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_operadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_operador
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As gw_financeiro_contasRow
            Get
                Return CType(Me.Rows(index),gw_financeiro_contasRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_financeiro_contasRowChanging As gw_financeiro_contasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_financeiro_contasRowChanged As gw_financeiro_contasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_financeiro_contasRowDeleting As gw_financeiro_contasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_financeiro_contasRowDeleted As gw_financeiro_contasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_financeiro_contasRow(ByVal row As gw_financeiro_contasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_financeiro_contasRow( _
                    ByVal idloja As Long,  _
                    ByVal setor_financeiro As String,  _
                    ByVal codigo_credordevedor As Long,  _
                    ByVal nome_fantasia As String,  _
                    ByVal sobrenome_razao As String,  _
                    ByVal liquido As Double,  _
                    ByVal data_vencimento As Date,  _
                    ByVal forma_pagamento As String,  _
                    ByVal tipo_pagamento As String,  _
                    ByVal departamento As String,  _
                    ByVal empresa_fantasia As String,  _
                    ByVal empresa_razao As String,  _
                    ByVal empresa_cnpj As String,  _
                    ByVal empresa_ie As String,  _
                    ByVal empresa_endereco As String,  _
                    ByVal empresa_numero As String,  _
                    ByVal empresa_complemento As String,  _
                    ByVal empresa_bairro As String,  _
                    ByVal empresa_cidade As String,  _
                    ByVal empresa_estado As String,  _
                    ByVal empresa_ddd As String,  _
                    ByVal empresa_telefone As String,  _
                    ByVal recibo_numero As Long,  _
                    ByVal recibo_nome_credordevedor As String,  _
                    ByVal recibo_valor_extenso As String,  _
                    ByVal pessoa_fisica As Integer,  _
                    ByVal nome_operador As String,  _
                    ByVal obs As String) As gw_financeiro_contasRow
            Dim rowgw_financeiro_contasRow As gw_financeiro_contasRow = CType(Me.NewRow,gw_financeiro_contasRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, idloja, setor_financeiro, codigo_credordevedor, nome_fantasia, sobrenome_razao, liquido, data_vencimento, forma_pagamento, tipo_pagamento, departamento, empresa_fantasia, empresa_razao, empresa_cnpj, empresa_ie, empresa_endereco, empresa_numero, empresa_complemento, empresa_bairro, empresa_cidade, empresa_estado, empresa_ddd, empresa_telefone, recibo_numero, recibo_nome_credordevedor, recibo_valor_extenso, pessoa_fisica, nome_operador, obs}
            rowgw_financeiro_contasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_financeiro_contasRow)
            Return rowgw_financeiro_contasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As gw_financeiro_contasRow
            Return CType(Me.Rows.Find(New Object() {id}),gw_financeiro_contasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_financeiro_contasDataTable = CType(MyBase.Clone,gw_financeiro_contasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_financeiro_contasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnidloja = MyBase.Columns("idloja")
            Me.columnsetor_financeiro = MyBase.Columns("setor_financeiro")
            Me.columncodigo_credordevedor = MyBase.Columns("codigo_credordevedor")
            Me.columnnome_fantasia = MyBase.Columns("nome_fantasia")
            Me.columnsobrenome_razao = MyBase.Columns("sobrenome_razao")
            Me.columnliquido = MyBase.Columns("liquido")
            Me.columndata_vencimento = MyBase.Columns("data_vencimento")
            Me.columnforma_pagamento = MyBase.Columns("forma_pagamento")
            Me.columntipo_pagamento = MyBase.Columns("tipo_pagamento")
            Me.columndepartamento = MyBase.Columns("departamento")
            Me.columnempresa_fantasia = MyBase.Columns("empresa_fantasia")
            Me.columnempresa_razao = MyBase.Columns("empresa_razao")
            Me.columnempresa_cnpj = MyBase.Columns("empresa_cnpj")
            Me.columnempresa_ie = MyBase.Columns("empresa_ie")
            Me.columnempresa_endereco = MyBase.Columns("empresa_endereco")
            Me.columnempresa_numero = MyBase.Columns("empresa_numero")
            Me.columnempresa_complemento = MyBase.Columns("empresa_complemento")
            Me.columnempresa_bairro = MyBase.Columns("empresa_bairro")
            Me.columnempresa_cidade = MyBase.Columns("empresa_cidade")
            Me.columnempresa_estado = MyBase.Columns("empresa_estado")
            Me.columnempresa_ddd = MyBase.Columns("empresa_ddd")
            Me.columnempresa_telefone = MyBase.Columns("empresa_telefone")
            Me.columnrecibo_numero = MyBase.Columns("recibo_numero")
            Me.columnrecibo_nome_credordevedor = MyBase.Columns("recibo_nome_credordevedor")
            Me.columnrecibo_valor_extenso = MyBase.Columns("recibo_valor_extenso")
            Me.columnpessoa_fisica = MyBase.Columns("pessoa_fisica")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columnobs = MyBase.Columns("obs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnidloja = New Global.System.Data.DataColumn("idloja", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidloja)
            Me.columnsetor_financeiro = New Global.System.Data.DataColumn("setor_financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsetor_financeiro)
            Me.columncodigo_credordevedor = New Global.System.Data.DataColumn("codigo_credordevedor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_credordevedor)
            Me.columnnome_fantasia = New Global.System.Data.DataColumn("nome_fantasia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_fantasia)
            Me.columnsobrenome_razao = New Global.System.Data.DataColumn("sobrenome_razao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsobrenome_razao)
            Me.columnliquido = New Global.System.Data.DataColumn("liquido", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnliquido)
            Me.columndata_vencimento = New Global.System.Data.DataColumn("data_vencimento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_vencimento)
            Me.columnforma_pagamento = New Global.System.Data.DataColumn("forma_pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnforma_pagamento)
            Me.columntipo_pagamento = New Global.System.Data.DataColumn("tipo_pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_pagamento)
            Me.columndepartamento = New Global.System.Data.DataColumn("departamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndepartamento)
            Me.columnempresa_fantasia = New Global.System.Data.DataColumn("empresa_fantasia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_fantasia)
            Me.columnempresa_razao = New Global.System.Data.DataColumn("empresa_razao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_razao)
            Me.columnempresa_cnpj = New Global.System.Data.DataColumn("empresa_cnpj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_cnpj)
            Me.columnempresa_ie = New Global.System.Data.DataColumn("empresa_ie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_ie)
            Me.columnempresa_endereco = New Global.System.Data.DataColumn("empresa_endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_endereco)
            Me.columnempresa_numero = New Global.System.Data.DataColumn("empresa_numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_numero)
            Me.columnempresa_complemento = New Global.System.Data.DataColumn("empresa_complemento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_complemento)
            Me.columnempresa_bairro = New Global.System.Data.DataColumn("empresa_bairro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_bairro)
            Me.columnempresa_cidade = New Global.System.Data.DataColumn("empresa_cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_cidade)
            Me.columnempresa_estado = New Global.System.Data.DataColumn("empresa_estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_estado)
            Me.columnempresa_ddd = New Global.System.Data.DataColumn("empresa_ddd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_ddd)
            Me.columnempresa_telefone = New Global.System.Data.DataColumn("empresa_telefone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_telefone)
            Me.columnrecibo_numero = New Global.System.Data.DataColumn("recibo_numero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecibo_numero)
            Me.columnrecibo_nome_credordevedor = New Global.System.Data.DataColumn("recibo_nome_credordevedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecibo_nome_credordevedor)
            Me.columnrecibo_valor_extenso = New Global.System.Data.DataColumn("recibo_valor_extenso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecibo_valor_extenso)
            Me.columnpessoa_fisica = New Global.System.Data.DataColumn("pessoa_fisica", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpessoa_fisica)
            Me.columnnome_operador = New Global.System.Data.DataColumn("nome_operador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_operador)
            Me.columnobs = New Global.System.Data.DataColumn("obs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobs)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnidloja.AllowDBNull = false
            Me.columnsetor_financeiro.AllowDBNull = false
            Me.columnsetor_financeiro.MaxLength = 100
            Me.columncodigo_credordevedor.AllowDBNull = false
            Me.columnnome_fantasia.AllowDBNull = false
            Me.columnnome_fantasia.MaxLength = 100
            Me.columnsobrenome_razao.AllowDBNull = false
            Me.columnsobrenome_razao.MaxLength = 100
            Me.columnliquido.AllowDBNull = false
            Me.columndata_vencimento.AllowDBNull = false
            Me.columnforma_pagamento.AllowDBNull = false
            Me.columnforma_pagamento.MaxLength = 100
            Me.columntipo_pagamento.AllowDBNull = false
            Me.columntipo_pagamento.MaxLength = 100
            Me.columndepartamento.AllowDBNull = false
            Me.columndepartamento.MaxLength = 100
            Me.columnempresa_fantasia.AllowDBNull = false
            Me.columnempresa_fantasia.MaxLength = 100
            Me.columnempresa_razao.AllowDBNull = false
            Me.columnempresa_razao.MaxLength = 100
            Me.columnempresa_cnpj.AllowDBNull = false
            Me.columnempresa_cnpj.MaxLength = 100
            Me.columnempresa_ie.AllowDBNull = false
            Me.columnempresa_ie.MaxLength = 100
            Me.columnempresa_endereco.AllowDBNull = false
            Me.columnempresa_endereco.MaxLength = 100
            Me.columnempresa_numero.AllowDBNull = false
            Me.columnempresa_numero.MaxLength = 100
            Me.columnempresa_complemento.AllowDBNull = false
            Me.columnempresa_complemento.MaxLength = 100
            Me.columnempresa_bairro.AllowDBNull = false
            Me.columnempresa_bairro.MaxLength = 100
            Me.columnempresa_cidade.AllowDBNull = false
            Me.columnempresa_cidade.MaxLength = 100
            Me.columnempresa_estado.AllowDBNull = false
            Me.columnempresa_estado.MaxLength = 100
            Me.columnempresa_ddd.AllowDBNull = false
            Me.columnempresa_ddd.MaxLength = 100
            Me.columnempresa_telefone.AllowDBNull = false
            Me.columnempresa_telefone.MaxLength = 100
            Me.columnrecibo_numero.AllowDBNull = false
            Me.columnrecibo_nome_credordevedor.AllowDBNull = false
            Me.columnrecibo_nome_credordevedor.MaxLength = 100
            Me.columnrecibo_valor_extenso.AllowDBNull = false
            Me.columnrecibo_valor_extenso.MaxLength = 300
            Me.columnpessoa_fisica.AllowDBNull = false
            Me.columnnome_operador.AllowDBNull = false
            Me.columnnome_operador.MaxLength = 100
            Me.columnobs.AllowDBNull = false
            Me.columnobs.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_financeiro_contasRow() As gw_financeiro_contasRow
            Return CType(Me.NewRow,gw_financeiro_contasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_financeiro_contasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_financeiro_contasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent gw_financeiro_contasRowChanged(Me, New gw_financeiro_contasRowChangeEvent(CType(e.Row,gw_financeiro_contasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent gw_financeiro_contasRowChanging(Me, New gw_financeiro_contasRowChangeEvent(CType(e.Row,gw_financeiro_contasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent gw_financeiro_contasRowDeleted(Me, New gw_financeiro_contasRowChangeEvent(CType(e.Row,gw_financeiro_contasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent gw_financeiro_contasRowDeleting(Me, New gw_financeiro_contasRowChangeEvent(CType(e.Row,gw_financeiro_contasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_financeiro_contasRow(ByVal row As gw_financeiro_contasRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dtFinanceiroContas = New dtFinanceiroContas()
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
            attribute2.FixedValue = "gw_financeiro_contasDataTable"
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
    Partial Public Class gw_financeiro_contasRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_financeiro_contas As gw_financeiro_contasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_financeiro_contas = CType(Me.Table,gw_financeiro_contasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.idColumn),Long)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idloja() As Long
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.idlojaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.idlojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property setor_financeiro() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.setor_financeiroColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.setor_financeiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_credordevedor() As Long
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.codigo_credordevedorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.codigo_credordevedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_fantasia() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.nome_fantasiaColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.nome_fantasiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sobrenome_razao() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.sobrenome_razaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.sobrenome_razaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property liquido() As Double
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.liquidoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.liquidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_vencimento() As Date
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.data_vencimentoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.data_vencimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property forma_pagamento() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.forma_pagamentoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.forma_pagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_pagamento() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.tipo_pagamentoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.tipo_pagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property departamento() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.departamentoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.departamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_fantasia() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_fantasiaColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_fantasiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_razao() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_razaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_razaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_cnpj() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_cnpjColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_cnpjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_ie() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_ieColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_ieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_endereco() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_enderecoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_enderecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_numero() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_numeroColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_complemento() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_complementoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_complementoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_bairro() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_bairroColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_bairroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_cidade() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_cidadeColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_cidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_estado() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_estadoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_ddd() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_dddColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_dddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_telefone() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.empresa_telefoneColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.empresa_telefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property recibo_numero() As Long
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.recibo_numeroColumn),Long)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.recibo_numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property recibo_nome_credordevedor() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.recibo_nome_credordevedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.recibo_nome_credordevedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property recibo_valor_extenso() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.recibo_valor_extensoColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.recibo_valor_extensoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pessoa_fisica() As Integer
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.pessoa_fisicaColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.pessoa_fisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property obs() As String
            Get
                Return CType(Me(Me.tablegw_financeiro_contas.obsColumn),String)
            End Get
            Set
                Me(Me.tablegw_financeiro_contas.obsColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class gw_financeiro_contasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As gw_financeiro_contasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As gw_financeiro_contasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As gw_financeiro_contasRow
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
