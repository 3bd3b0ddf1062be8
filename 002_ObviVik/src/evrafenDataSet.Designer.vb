Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("evrafenDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class evrafenDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablegw_nota_identificacao As gw_nota_identificacaoDataTable
    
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
            If (Not (ds.Tables("gw_nota_identificacao")) Is Nothing) Then
                MyBase.Tables.Add(New gw_nota_identificacaoDataTable(ds.Tables("gw_nota_identificacao")))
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
    Public ReadOnly Property gw_nota_identificacao() As gw_nota_identificacaoDataTable
        Get
            Return Me.tablegw_nota_identificacao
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
        Dim cln As evrafenDataSet = CType(MyBase.Clone,evrafenDataSet)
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
            If (Not (ds.Tables("gw_nota_identificacao")) Is Nothing) Then
                MyBase.Tables.Add(New gw_nota_identificacaoDataTable(ds.Tables("gw_nota_identificacao")))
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
        Me.tablegw_nota_identificacao = CType(MyBase.Tables("gw_nota_identificacao"),gw_nota_identificacaoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegw_nota_identificacao) Is Nothing) Then
                Me.tablegw_nota_identificacao.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "evrafenDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/evrafenDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablegw_nota_identificacao = New gw_nota_identificacaoDataTable()
        MyBase.Tables.Add(Me.tablegw_nota_identificacao)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegw_nota_identificacao() As Boolean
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
        Dim ds As evrafenDataSet = New evrafenDataSet()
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
    Public Delegate Sub gw_nota_identificacaoRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_nota_identificacaoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class gw_nota_identificacaoDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_nota_identificacaoRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnidloja As Global.System.Data.DataColumn
        
        Private columnnumero_caixa As Global.System.Data.DataColumn
        
        Private columncodigo_operador As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columndatahora As Global.System.Data.DataColumn
        
        Private columndata_base As Global.System.Data.DataColumn
        
        Private columnexcluido As Global.System.Data.DataColumn
        
        Private columnnumero_controle As Global.System.Data.DataColumn
        
        Private columnnumero_nota As Global.System.Data.DataColumn
        
        Private columnnumero_serie As Global.System.Data.DataColumn
        
        Private columnnumero_orcamento As Global.System.Data.DataColumn
        
        Private columnversao_layout As Global.System.Data.DataColumn
        
        Private columnchave_nfe As Global.System.Data.DataColumn
        
        Private columncodigo_uf As Global.System.Data.DataColumn
        
        Private columncodigo_nf As Global.System.Data.DataColumn
        
        Private columnnatureza_operacao As Global.System.Data.DataColumn
        
        Private columnindicador_forma_pagamento As Global.System.Data.DataColumn
        
        Private columnmodelo_nf As Global.System.Data.DataColumn
        
        Private columndata_emissao As Global.System.Data.DataColumn
        
        Private columndata_saida As Global.System.Data.DataColumn
        
        Private columntipo_operacao As Global.System.Data.DataColumn
        
        Private columndestino As Global.System.Data.DataColumn
        
        Private columncodigo_municipio_origem As Global.System.Data.DataColumn
        
        Private columnformato_impressao As Global.System.Data.DataColumn
        
        Private columntipo_emissao As Global.System.Data.DataColumn
        
        Private columndig_verificador As Global.System.Data.DataColumn
        
        Private columntipo_ambiente As Global.System.Data.DataColumn
        
        Private columnfinalidade_emissao As Global.System.Data.DataColumn
        
        Private columnindicador_presenca As Global.System.Data.DataColumn
        
        Private columnprograma_emissao As Global.System.Data.DataColumn
        
        Private columnprograma_versao As Global.System.Data.DataColumn
        
        Private columndatahora_contingencia As Global.System.Data.DataColumn
        
        Private columncontingencia_justificativa As Global.System.Data.DataColumn
        
        Private columnfinalizado As Global.System.Data.DataColumn
        
        Private columninfAdFisco As Global.System.Data.DataColumn
        
        Private columninfCpl As Global.System.Data.DataColumn
        
        Private columnindFinal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "gw_nota_identificacao"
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
        Public ReadOnly Property numero_caixaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_caixa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_operadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_operador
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
        Public ReadOnly Property datahoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_baseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_base
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property excluidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexcluido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_controleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_controle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_notaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_nota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_serieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_serie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_orcamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_orcamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property versao_layoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnversao_layout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property chave_nfeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchave_nfe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_ufColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_uf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_nfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_nf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property natureza_operacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnatureza_operacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indicador_forma_pagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindicador_forma_pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property modelo_nfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmodelo_nf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_emissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_emissao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_saidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_saida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipo_operacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_operacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property destinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndestino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_municipio_origemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_municipio_origem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property formato_impressaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnformato_impressao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipo_emissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_emissao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dig_verificadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndig_verificador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tipo_ambienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_ambiente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property finalidade_emissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinalidade_emissao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indicador_presencaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindicador_presenca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property programa_emissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprograma_emissao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property programa_versaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprograma_versao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property datahora_contingenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora_contingencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property contingencia_justificativaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontingencia_justificativa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property finalizadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinalizado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property infAdFiscoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninfAdFisco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property infCplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninfCpl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindFinal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As gw_nota_identificacaoRow
            Get
                Return CType(Me.Rows(index),gw_nota_identificacaoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_nota_identificacaoRowChanging As gw_nota_identificacaoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_nota_identificacaoRowChanged As gw_nota_identificacaoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_nota_identificacaoRowDeleting As gw_nota_identificacaoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_nota_identificacaoRowDeleted As gw_nota_identificacaoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_nota_identificacaoRow(ByVal row As gw_nota_identificacaoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_nota_identificacaoRow( _
                    ByVal idloja As Long,  _
                    ByVal numero_caixa As Long,  _
                    ByVal codigo_operador As Long,  _
                    ByVal nome_operador As String,  _
                    ByVal datahora As Date,  _
                    ByVal data_base As Date,  _
                    ByVal excluido As Integer,  _
                    ByVal numero_controle As Long,  _
                    ByVal numero_nota As Long,  _
                    ByVal numero_serie As Long,  _
                    ByVal numero_orcamento As Long,  _
                    ByVal versao_layout As String,  _
                    ByVal chave_nfe As String,  _
                    ByVal codigo_uf As Long,  _
                    ByVal codigo_nf As Long,  _
                    ByVal natureza_operacao As String,  _
                    ByVal indicador_forma_pagamento As Integer,  _
                    ByVal modelo_nf As String,  _
                    ByVal data_emissao As Date,  _
                    ByVal data_saida As Date,  _
                    ByVal tipo_operacao As Integer,  _
                    ByVal destino As Integer,  _
                    ByVal codigo_municipio_origem As Long,  _
                    ByVal formato_impressao As Integer,  _
                    ByVal tipo_emissao As Integer,  _
                    ByVal dig_verificador As Integer,  _
                    ByVal tipo_ambiente As Integer,  _
                    ByVal finalidade_emissao As Integer,  _
                    ByVal indicador_presenca As Integer,  _
                    ByVal programa_emissao As Integer,  _
                    ByVal programa_versao As String,  _
                    ByVal datahora_contingencia As Date,  _
                    ByVal contingencia_justificativa As String,  _
                    ByVal finalizado As Integer,  _
                    ByVal infAdFisco As String,  _
                    ByVal infCpl As String,  _
                    ByVal indFinal As Integer) As gw_nota_identificacaoRow
            Dim rowgw_nota_identificacaoRow As gw_nota_identificacaoRow = CType(Me.NewRow,gw_nota_identificacaoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, idloja, numero_caixa, codigo_operador, nome_operador, datahora, data_base, excluido, numero_controle, numero_nota, numero_serie, numero_orcamento, versao_layout, chave_nfe, codigo_uf, codigo_nf, natureza_operacao, indicador_forma_pagamento, modelo_nf, data_emissao, data_saida, tipo_operacao, destino, codigo_municipio_origem, formato_impressao, tipo_emissao, dig_verificador, tipo_ambiente, finalidade_emissao, indicador_presenca, programa_emissao, programa_versao, datahora_contingencia, contingencia_justificativa, finalizado, infAdFisco, infCpl, indFinal}
            rowgw_nota_identificacaoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_nota_identificacaoRow)
            Return rowgw_nota_identificacaoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As gw_nota_identificacaoRow
            Return CType(Me.Rows.Find(New Object() {id}),gw_nota_identificacaoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_nota_identificacaoDataTable = CType(MyBase.Clone,gw_nota_identificacaoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_nota_identificacaoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnidloja = MyBase.Columns("idloja")
            Me.columnnumero_caixa = MyBase.Columns("numero_caixa")
            Me.columncodigo_operador = MyBase.Columns("codigo_operador")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columndatahora = MyBase.Columns("datahora")
            Me.columndata_base = MyBase.Columns("data_base")
            Me.columnexcluido = MyBase.Columns("excluido")
            Me.columnnumero_controle = MyBase.Columns("numero_controle")
            Me.columnnumero_nota = MyBase.Columns("numero_nota")
            Me.columnnumero_serie = MyBase.Columns("numero_serie")
            Me.columnnumero_orcamento = MyBase.Columns("numero_orcamento")
            Me.columnversao_layout = MyBase.Columns("versao_layout")
            Me.columnchave_nfe = MyBase.Columns("chave_nfe")
            Me.columncodigo_uf = MyBase.Columns("codigo_uf")
            Me.columncodigo_nf = MyBase.Columns("codigo_nf")
            Me.columnnatureza_operacao = MyBase.Columns("natureza_operacao")
            Me.columnindicador_forma_pagamento = MyBase.Columns("indicador_forma_pagamento")
            Me.columnmodelo_nf = MyBase.Columns("modelo_nf")
            Me.columndata_emissao = MyBase.Columns("data_emissao")
            Me.columndata_saida = MyBase.Columns("data_saida")
            Me.columntipo_operacao = MyBase.Columns("tipo_operacao")
            Me.columndestino = MyBase.Columns("destino")
            Me.columncodigo_municipio_origem = MyBase.Columns("codigo_municipio_origem")
            Me.columnformato_impressao = MyBase.Columns("formato_impressao")
            Me.columntipo_emissao = MyBase.Columns("tipo_emissao")
            Me.columndig_verificador = MyBase.Columns("dig_verificador")
            Me.columntipo_ambiente = MyBase.Columns("tipo_ambiente")
            Me.columnfinalidade_emissao = MyBase.Columns("finalidade_emissao")
            Me.columnindicador_presenca = MyBase.Columns("indicador_presenca")
            Me.columnprograma_emissao = MyBase.Columns("programa_emissao")
            Me.columnprograma_versao = MyBase.Columns("programa_versao")
            Me.columndatahora_contingencia = MyBase.Columns("datahora_contingencia")
            Me.columncontingencia_justificativa = MyBase.Columns("contingencia_justificativa")
            Me.columnfinalizado = MyBase.Columns("finalizado")
            Me.columninfAdFisco = MyBase.Columns("infAdFisco")
            Me.columninfCpl = MyBase.Columns("infCpl")
            Me.columnindFinal = MyBase.Columns("indFinal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnidloja = New Global.System.Data.DataColumn("idloja", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidloja)
            Me.columnnumero_caixa = New Global.System.Data.DataColumn("numero_caixa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_caixa)
            Me.columncodigo_operador = New Global.System.Data.DataColumn("codigo_operador", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_operador)
            Me.columnnome_operador = New Global.System.Data.DataColumn("nome_operador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_operador)
            Me.columndatahora = New Global.System.Data.DataColumn("datahora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora)
            Me.columndata_base = New Global.System.Data.DataColumn("data_base", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_base)
            Me.columnexcluido = New Global.System.Data.DataColumn("excluido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcluido)
            Me.columnnumero_controle = New Global.System.Data.DataColumn("numero_controle", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_controle)
            Me.columnnumero_nota = New Global.System.Data.DataColumn("numero_nota", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_nota)
            Me.columnnumero_serie = New Global.System.Data.DataColumn("numero_serie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_serie)
            Me.columnnumero_orcamento = New Global.System.Data.DataColumn("numero_orcamento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_orcamento)
            Me.columnversao_layout = New Global.System.Data.DataColumn("versao_layout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnversao_layout)
            Me.columnchave_nfe = New Global.System.Data.DataColumn("chave_nfe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchave_nfe)
            Me.columncodigo_uf = New Global.System.Data.DataColumn("codigo_uf", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_uf)
            Me.columncodigo_nf = New Global.System.Data.DataColumn("codigo_nf", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_nf)
            Me.columnnatureza_operacao = New Global.System.Data.DataColumn("natureza_operacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnatureza_operacao)
            Me.columnindicador_forma_pagamento = New Global.System.Data.DataColumn("indicador_forma_pagamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindicador_forma_pagamento)
            Me.columnmodelo_nf = New Global.System.Data.DataColumn("modelo_nf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodelo_nf)
            Me.columndata_emissao = New Global.System.Data.DataColumn("data_emissao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_emissao)
            Me.columndata_saida = New Global.System.Data.DataColumn("data_saida", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_saida)
            Me.columntipo_operacao = New Global.System.Data.DataColumn("tipo_operacao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_operacao)
            Me.columndestino = New Global.System.Data.DataColumn("destino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndestino)
            Me.columncodigo_municipio_origem = New Global.System.Data.DataColumn("codigo_municipio_origem", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_municipio_origem)
            Me.columnformato_impressao = New Global.System.Data.DataColumn("formato_impressao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnformato_impressao)
            Me.columntipo_emissao = New Global.System.Data.DataColumn("tipo_emissao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_emissao)
            Me.columndig_verificador = New Global.System.Data.DataColumn("dig_verificador", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndig_verificador)
            Me.columntipo_ambiente = New Global.System.Data.DataColumn("tipo_ambiente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_ambiente)
            Me.columnfinalidade_emissao = New Global.System.Data.DataColumn("finalidade_emissao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinalidade_emissao)
            Me.columnindicador_presenca = New Global.System.Data.DataColumn("indicador_presenca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindicador_presenca)
            Me.columnprograma_emissao = New Global.System.Data.DataColumn("programa_emissao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprograma_emissao)
            Me.columnprograma_versao = New Global.System.Data.DataColumn("programa_versao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprograma_versao)
            Me.columndatahora_contingencia = New Global.System.Data.DataColumn("datahora_contingencia", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora_contingencia)
            Me.columncontingencia_justificativa = New Global.System.Data.DataColumn("contingencia_justificativa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontingencia_justificativa)
            Me.columnfinalizado = New Global.System.Data.DataColumn("finalizado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinalizado)
            Me.columninfAdFisco = New Global.System.Data.DataColumn("infAdFisco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninfAdFisco)
            Me.columninfCpl = New Global.System.Data.DataColumn("infCpl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninfCpl)
            Me.columnindFinal = New Global.System.Data.DataColumn("indFinal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindFinal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnidloja.AllowDBNull = false
            Me.columnnumero_caixa.AllowDBNull = false
            Me.columncodigo_operador.AllowDBNull = false
            Me.columnnome_operador.AllowDBNull = false
            Me.columnnome_operador.MaxLength = 100
            Me.columndatahora.AllowDBNull = false
            Me.columndata_base.AllowDBNull = false
            Me.columnexcluido.AllowDBNull = false
            Me.columnnumero_controle.AllowDBNull = false
            Me.columnnumero_nota.AllowDBNull = false
            Me.columnnumero_serie.AllowDBNull = false
            Me.columnnumero_orcamento.AllowDBNull = false
            Me.columnversao_layout.AllowDBNull = false
            Me.columnversao_layout.MaxLength = 4
            Me.columnchave_nfe.AllowDBNull = false
            Me.columnchave_nfe.MaxLength = 47
            Me.columncodigo_uf.AllowDBNull = false
            Me.columncodigo_nf.AllowDBNull = false
            Me.columnnatureza_operacao.AllowDBNull = false
            Me.columnnatureza_operacao.MaxLength = 60
            Me.columnindicador_forma_pagamento.AllowDBNull = false
            Me.columnmodelo_nf.AllowDBNull = false
            Me.columnmodelo_nf.MaxLength = 2
            Me.columndata_emissao.AllowDBNull = false
            Me.columndata_saida.AllowDBNull = false
            Me.columntipo_operacao.AllowDBNull = false
            Me.columndestino.AllowDBNull = false
            Me.columncodigo_municipio_origem.AllowDBNull = false
            Me.columnformato_impressao.AllowDBNull = false
            Me.columntipo_emissao.AllowDBNull = false
            Me.columndig_verificador.AllowDBNull = false
            Me.columntipo_ambiente.AllowDBNull = false
            Me.columnfinalidade_emissao.AllowDBNull = false
            Me.columnindicador_presenca.AllowDBNull = false
            Me.columnprograma_emissao.AllowDBNull = false
            Me.columnprograma_versao.AllowDBNull = false
            Me.columnprograma_versao.MaxLength = 20
            Me.columndatahora_contingencia.AllowDBNull = false
            Me.columncontingencia_justificativa.AllowDBNull = false
            Me.columncontingencia_justificativa.MaxLength = 256
            Me.columnfinalizado.AllowDBNull = false
            Me.columninfAdFisco.AllowDBNull = false
            Me.columninfAdFisco.MaxLength = 2000
            Me.columninfCpl.AllowDBNull = false
            Me.columninfCpl.MaxLength = 5000
            Me.columnindFinal.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_nota_identificacaoRow() As gw_nota_identificacaoRow
            Return CType(Me.NewRow,gw_nota_identificacaoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_nota_identificacaoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_nota_identificacaoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent gw_nota_identificacaoRowChanged(Me, New gw_nota_identificacaoRowChangeEvent(CType(e.Row,gw_nota_identificacaoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent gw_nota_identificacaoRowChanging(Me, New gw_nota_identificacaoRowChangeEvent(CType(e.Row,gw_nota_identificacaoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent gw_nota_identificacaoRowDeleted(Me, New gw_nota_identificacaoRowChangeEvent(CType(e.Row,gw_nota_identificacaoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent gw_nota_identificacaoRowDeleting(Me, New gw_nota_identificacaoRowChangeEvent(CType(e.Row,gw_nota_identificacaoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_nota_identificacaoRow(ByVal row As gw_nota_identificacaoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evrafenDataSet = New evrafenDataSet()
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
            attribute2.FixedValue = "gw_nota_identificacaoDataTable"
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
    Public Class gw_nota_identificacaoRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_nota_identificacao As gw_nota_identificacaoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_nota_identificacao = CType(Me.Table,gw_nota_identificacaoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.idColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idloja() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.idlojaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.idlojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_caixa() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.numero_caixaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.numero_caixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.codigo_operadorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.codigo_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora() As Date
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.datahoraColumn),Date)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.datahoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_base() As Date
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.data_baseColumn),Date)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.data_baseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property excluido() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.excluidoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.excluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_controle() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.numero_controleColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.numero_controleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_nota() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.numero_notaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.numero_notaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_serie() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.numero_serieColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.numero_serieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_orcamento() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.numero_orcamentoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.numero_orcamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property versao_layout() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.versao_layoutColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.versao_layoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property chave_nfe() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.chave_nfeColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.chave_nfeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_uf() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.codigo_ufColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.codigo_ufColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_nf() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.codigo_nfColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.codigo_nfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property natureza_operacao() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.natureza_operacaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.natureza_operacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indicador_forma_pagamento() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.indicador_forma_pagamentoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.indicador_forma_pagamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property modelo_nf() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.modelo_nfColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.modelo_nfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_emissao() As Date
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.data_emissaoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.data_emissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_saida() As Date
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.data_saidaColumn),Date)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.data_saidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_operacao() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.tipo_operacaoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.tipo_operacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property destino() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.destinoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.destinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_municipio_origem() As Long
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.codigo_municipio_origemColumn),Long)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.codigo_municipio_origemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property formato_impressao() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.formato_impressaoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.formato_impressaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_emissao() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.tipo_emissaoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.tipo_emissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dig_verificador() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.dig_verificadorColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.dig_verificadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tipo_ambiente() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.tipo_ambienteColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.tipo_ambienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property finalidade_emissao() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.finalidade_emissaoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.finalidade_emissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indicador_presenca() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.indicador_presencaColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.indicador_presencaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property programa_emissao() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.programa_emissaoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.programa_emissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property programa_versao() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.programa_versaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.programa_versaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora_contingencia() As Date
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.datahora_contingenciaColumn),Date)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.datahora_contingenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property contingencia_justificativa() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.contingencia_justificativaColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.contingencia_justificativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property finalizado() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.finalizadoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.finalizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property infAdFisco() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.infAdFiscoColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.infAdFiscoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property infCpl() As String
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.infCplColumn),String)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.infCplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property indFinal() As Integer
            Get
                Return CType(Me(Me.tablegw_nota_identificacao.indFinalColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_nota_identificacao.indFinalColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class gw_nota_identificacaoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As gw_nota_identificacaoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As gw_nota_identificacaoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As gw_nota_identificacaoRow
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
