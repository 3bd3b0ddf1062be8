Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("GwConexao"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class GwConexao
    Inherits Global.System.Data.DataSet
    
    Private tablegw_bilheteiro_gerado As gw_bilheteiro_geradoDataTable
    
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
            If (Not (ds.Tables("gw_bilheteiro_gerado")) Is Nothing) Then
                MyBase.Tables.Add(New gw_bilheteiro_geradoDataTable(ds.Tables("gw_bilheteiro_gerado")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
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
    Public ReadOnly Property gw_bilheteiro_gerado() As gw_bilheteiro_geradoDataTable
        Get
            Return Me.tablegw_bilheteiro_gerado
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
        Dim cln As GwConexao = CType(MyBase.Clone,GwConexao)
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
            If (Not (ds.Tables("gw_bilheteiro_gerado")) Is Nothing) Then
                MyBase.Tables.Add(New gw_bilheteiro_geradoDataTable(ds.Tables("gw_bilheteiro_gerado")))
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
        Me.tablegw_bilheteiro_gerado = CType(MyBase.Tables("gw_bilheteiro_gerado"),gw_bilheteiro_geradoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegw_bilheteiro_gerado) Is Nothing) Then
                Me.tablegw_bilheteiro_gerado.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "GwConexao"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/GwConexao.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablegw_bilheteiro_gerado = New gw_bilheteiro_geradoDataTable()
        MyBase.Tables.Add(Me.tablegw_bilheteiro_gerado)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegw_bilheteiro_gerado() As Boolean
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
        Dim ds As GwConexao = New GwConexao()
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
    Public Delegate Sub gw_bilheteiro_geradoRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_bilheteiro_geradoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class gw_bilheteiro_geradoDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_bilheteiro_geradoRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnnumero_caixa As Global.System.Data.DataColumn
        
        Private columnidloja As Global.System.Data.DataColumn
        
        Private columncodigo_operador As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columndatahora As Global.System.Data.DataColumn
        
        Private columndata_base As Global.System.Data.DataColumn
        
        Private columnexcluido As Global.System.Data.DataColumn
        
        Private columnnumero_fechamento As Global.System.Data.DataColumn
        
        Private columnvalidado As Global.System.Data.DataColumn
        
        Private columndatahora_validado As Global.System.Data.DataColumn
        
        Private columnterminal_validado As Global.System.Data.DataColumn
        
        Private columncodigo_operador_validado As Global.System.Data.DataColumn
        
        Private columnnome_operador_validado As Global.System.Data.DataColumn
        
        Private columnnumero_show As Global.System.Data.DataColumn
        
        Private columndescricao_show As Global.System.Data.DataColumn
        
        Private columnnumero_ingresso As Global.System.Data.DataColumn
        
        Private columnnumero_pedido As Global.System.Data.DataColumn
        
        Private columnnumero_rps As Global.System.Data.DataColumn
        
        Private columndata_show As Global.System.Data.DataColumn
        
        Private columnvip As Global.System.Data.DataColumn
        
        Private columncodigo_produto As Global.System.Data.DataColumn
        
        Private columndescricao_produto As Global.System.Data.DataColumn
        
        Private columnqtd As Global.System.Data.DataColumn
        
        Private columnvalor_unitario As Global.System.Data.DataColumn
        
        Private columntotal As Global.System.Data.DataColumn
        
        Private columnsubtotal As Global.System.Data.DataColumn
        
        Private columnacrescimo As Global.System.Data.DataColumn
        
        Private columndesconto As Global.System.Data.DataColumn
        
        Private columnservico As Global.System.Data.DataColumn
        
        Private columnnome_cliente As Global.System.Data.DataColumn
        
        Private columncpf_cnpj As Global.System.Data.DataColumn
        
        Private columnrps_serie As Global.System.Data.DataColumn
        
        Private columnrps_numero As Global.System.Data.DataColumn
        
        Private columncupom As Global.System.Data.DataColumn
        
        Private columnperiodo As Global.System.Data.DataColumn
        
        Private columngrupo As Global.System.Data.DataColumn
        
        Private columnsubgrupo As Global.System.Data.DataColumn
        
        Private columnpacote_impressao As Global.System.Data.DataColumn
        
        Private columnmsg_tributacao As Global.System.Data.DataColumn
        
        Private columncriptografia As Global.System.Data.DataColumn
        
        Private columnlink_provedor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "gw_bilheteiro_gerado"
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
        Public ReadOnly Property numero_caixaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_caixa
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
        Public ReadOnly Property numero_fechamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_fechamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property validadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalidado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property datahora_validadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora_validado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terminal_validadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnterminal_validado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_operador_validadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_operador_validado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_operador_validadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_operador_validado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_showColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_show
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property descricao_showColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao_show
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_ingressoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_ingresso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_pedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_pedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property numero_rpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_rps
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_showColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_show
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property codigo_produtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_produto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property descricao_produtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao_produto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property valor_unitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor_unitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property subtotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubtotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property acrescimoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnacrescimo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property descontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesconto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_clienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cpf_cnpjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncpf_cnpj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rps_serieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrps_serie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rps_numeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrps_numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cupomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncupom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property periodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property grupoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrupo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property subgrupoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubgrupo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pacote_impressaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpacote_impressao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msg_tributacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsg_tributacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property criptografiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncriptografia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property link_provedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlink_provedor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As gw_bilheteiro_geradoRow
            Get
                Return CType(Me.Rows(index),gw_bilheteiro_geradoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_bilheteiro_geradoRowChanging As gw_bilheteiro_geradoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_bilheteiro_geradoRowChanged As gw_bilheteiro_geradoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_bilheteiro_geradoRowDeleting As gw_bilheteiro_geradoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_bilheteiro_geradoRowDeleted As gw_bilheteiro_geradoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_bilheteiro_geradoRow(ByVal row As gw_bilheteiro_geradoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_bilheteiro_geradoRow(ByVal numero_caixa As Long, ByVal idloja As Long, ByVal codigo_operador As Long, ByVal nome_operador As String, ByVal datahora As Date, ByVal data_base As Date, ByVal excluido As Integer, ByVal numero_fechamento As Long, ByVal validado As Integer, ByVal datahora_validado As Date, ByVal terminal_validado As Long, ByVal codigo_operador_validado As Long, ByVal nome_operador_validado As String, ByVal numero_show As Long, ByVal descricao_show As String, ByVal numero_ingresso As Long, ByVal numero_pedido As Long, ByVal numero_rps As Long, ByVal data_show As Date, ByVal vip As Integer, ByVal codigo_produto As Long, ByVal descricao_produto As String, ByVal qtd As Double, ByVal valor_unitario As Double, ByVal total As Double, ByVal subtotal As Double, ByVal acrescimo As Double, ByVal desconto As Double, ByVal servico As Double, ByVal nome_cliente As String, ByVal cpf_cnpj As String, ByVal rps_serie As Long, ByVal rps_numero As Long, ByVal cupom As Double, ByVal periodo As String, ByVal grupo As String, ByVal subgrupo As String, ByVal pacote_impressao As String, ByVal msg_tributacao As String, ByVal criptografia As String, ByVal link_provedor As String) As gw_bilheteiro_geradoRow
            Dim rowgw_bilheteiro_geradoRow As gw_bilheteiro_geradoRow = CType(Me.NewRow,gw_bilheteiro_geradoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, numero_caixa, idloja, codigo_operador, nome_operador, datahora, data_base, excluido, numero_fechamento, validado, datahora_validado, terminal_validado, codigo_operador_validado, nome_operador_validado, numero_show, descricao_show, numero_ingresso, numero_pedido, numero_rps, data_show, vip, codigo_produto, descricao_produto, qtd, valor_unitario, total, subtotal, acrescimo, desconto, servico, nome_cliente, cpf_cnpj, rps_serie, rps_numero, cupom, periodo, grupo, subgrupo, pacote_impressao, msg_tributacao, criptografia, link_provedor}
            rowgw_bilheteiro_geradoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_bilheteiro_geradoRow)
            Return rowgw_bilheteiro_geradoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As gw_bilheteiro_geradoRow
            Return CType(Me.Rows.Find(New Object() {id}),gw_bilheteiro_geradoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_bilheteiro_geradoDataTable = CType(MyBase.Clone,gw_bilheteiro_geradoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_bilheteiro_geradoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnnumero_caixa = MyBase.Columns("numero_caixa")
            Me.columnidloja = MyBase.Columns("idloja")
            Me.columncodigo_operador = MyBase.Columns("codigo_operador")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columndatahora = MyBase.Columns("datahora")
            Me.columndata_base = MyBase.Columns("data_base")
            Me.columnexcluido = MyBase.Columns("excluido")
            Me.columnnumero_fechamento = MyBase.Columns("numero_fechamento")
            Me.columnvalidado = MyBase.Columns("validado")
            Me.columndatahora_validado = MyBase.Columns("datahora_validado")
            Me.columnterminal_validado = MyBase.Columns("terminal_validado")
            Me.columncodigo_operador_validado = MyBase.Columns("codigo_operador_validado")
            Me.columnnome_operador_validado = MyBase.Columns("nome_operador_validado")
            Me.columnnumero_show = MyBase.Columns("numero_show")
            Me.columndescricao_show = MyBase.Columns("descricao_show")
            Me.columnnumero_ingresso = MyBase.Columns("numero_ingresso")
            Me.columnnumero_pedido = MyBase.Columns("numero_pedido")
            Me.columnnumero_rps = MyBase.Columns("numero_rps")
            Me.columndata_show = MyBase.Columns("data_show")
            Me.columnvip = MyBase.Columns("vip")
            Me.columncodigo_produto = MyBase.Columns("codigo_produto")
            Me.columndescricao_produto = MyBase.Columns("descricao_produto")
            Me.columnqtd = MyBase.Columns("qtd")
            Me.columnvalor_unitario = MyBase.Columns("valor_unitario")
            Me.columntotal = MyBase.Columns("total")
            Me.columnsubtotal = MyBase.Columns("subtotal")
            Me.columnacrescimo = MyBase.Columns("acrescimo")
            Me.columndesconto = MyBase.Columns("desconto")
            Me.columnservico = MyBase.Columns("servico")
            Me.columnnome_cliente = MyBase.Columns("nome_cliente")
            Me.columncpf_cnpj = MyBase.Columns("cpf_cnpj")
            Me.columnrps_serie = MyBase.Columns("rps_serie")
            Me.columnrps_numero = MyBase.Columns("rps_numero")
            Me.columncupom = MyBase.Columns("cupom")
            Me.columnperiodo = MyBase.Columns("periodo")
            Me.columngrupo = MyBase.Columns("grupo")
            Me.columnsubgrupo = MyBase.Columns("subgrupo")
            Me.columnpacote_impressao = MyBase.Columns("pacote_impressao")
            Me.columnmsg_tributacao = MyBase.Columns("msg_tributacao")
            Me.columncriptografia = MyBase.Columns("criptografia")
            Me.columnlink_provedor = MyBase.Columns("link_provedor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnnumero_caixa = New Global.System.Data.DataColumn("numero_caixa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_caixa)
            Me.columnidloja = New Global.System.Data.DataColumn("idloja", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidloja)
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
            Me.columnnumero_fechamento = New Global.System.Data.DataColumn("numero_fechamento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_fechamento)
            Me.columnvalidado = New Global.System.Data.DataColumn("validado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalidado)
            Me.columndatahora_validado = New Global.System.Data.DataColumn("datahora_validado", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora_validado)
            Me.columnterminal_validado = New Global.System.Data.DataColumn("terminal_validado", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnterminal_validado)
            Me.columncodigo_operador_validado = New Global.System.Data.DataColumn("codigo_operador_validado", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_operador_validado)
            Me.columnnome_operador_validado = New Global.System.Data.DataColumn("nome_operador_validado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_operador_validado)
            Me.columnnumero_show = New Global.System.Data.DataColumn("numero_show", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_show)
            Me.columndescricao_show = New Global.System.Data.DataColumn("descricao_show", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_show)
            Me.columnnumero_ingresso = New Global.System.Data.DataColumn("numero_ingresso", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_ingresso)
            Me.columnnumero_pedido = New Global.System.Data.DataColumn("numero_pedido", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_pedido)
            Me.columnnumero_rps = New Global.System.Data.DataColumn("numero_rps", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_rps)
            Me.columndata_show = New Global.System.Data.DataColumn("data_show", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_show)
            Me.columnvip = New Global.System.Data.DataColumn("vip", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvip)
            Me.columncodigo_produto = New Global.System.Data.DataColumn("codigo_produto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_produto)
            Me.columndescricao_produto = New Global.System.Data.DataColumn("descricao_produto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_produto)
            Me.columnqtd = New Global.System.Data.DataColumn("qtd", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd)
            Me.columnvalor_unitario = New Global.System.Data.DataColumn("valor_unitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor_unitario)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnsubtotal = New Global.System.Data.DataColumn("subtotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubtotal)
            Me.columnacrescimo = New Global.System.Data.DataColumn("acrescimo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnacrescimo)
            Me.columndesconto = New Global.System.Data.DataColumn("desconto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesconto)
            Me.columnservico = New Global.System.Data.DataColumn("servico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservico)
            Me.columnnome_cliente = New Global.System.Data.DataColumn("nome_cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_cliente)
            Me.columncpf_cnpj = New Global.System.Data.DataColumn("cpf_cnpj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncpf_cnpj)
            Me.columnrps_serie = New Global.System.Data.DataColumn("rps_serie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrps_serie)
            Me.columnrps_numero = New Global.System.Data.DataColumn("rps_numero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrps_numero)
            Me.columncupom = New Global.System.Data.DataColumn("cupom", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncupom)
            Me.columnperiodo = New Global.System.Data.DataColumn("periodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiodo)
            Me.columngrupo = New Global.System.Data.DataColumn("grupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo)
            Me.columnsubgrupo = New Global.System.Data.DataColumn("subgrupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubgrupo)
            Me.columnpacote_impressao = New Global.System.Data.DataColumn("pacote_impressao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpacote_impressao)
            Me.columnmsg_tributacao = New Global.System.Data.DataColumn("msg_tributacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsg_tributacao)
            Me.columncriptografia = New Global.System.Data.DataColumn("criptografia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncriptografia)
            Me.columnlink_provedor = New Global.System.Data.DataColumn("link_provedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlink_provedor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnnumero_caixa.AllowDBNull = false
            Me.columnidloja.AllowDBNull = false
            Me.columncodigo_operador.AllowDBNull = false
            Me.columnnome_operador.AllowDBNull = false
            Me.columnnome_operador.MaxLength = 100
            Me.columndatahora.AllowDBNull = false
            Me.columndata_base.AllowDBNull = false
            Me.columnexcluido.AllowDBNull = false
            Me.columnnumero_fechamento.AllowDBNull = false
            Me.columnvalidado.AllowDBNull = false
            Me.columndatahora_validado.AllowDBNull = false
            Me.columnterminal_validado.AllowDBNull = false
            Me.columncodigo_operador_validado.AllowDBNull = false
            Me.columnnome_operador_validado.AllowDBNull = false
            Me.columnnome_operador_validado.MaxLength = 100
            Me.columnnumero_show.AllowDBNull = false
            Me.columndescricao_show.AllowDBNull = false
            Me.columndescricao_show.MaxLength = 100
            Me.columnnumero_ingresso.AllowDBNull = false
            Me.columnnumero_pedido.AllowDBNull = false
            Me.columnnumero_rps.AllowDBNull = false
            Me.columndata_show.AllowDBNull = false
            Me.columnvip.AllowDBNull = false
            Me.columncodigo_produto.AllowDBNull = false
            Me.columndescricao_produto.AllowDBNull = false
            Me.columndescricao_produto.MaxLength = 100
            Me.columnqtd.AllowDBNull = false
            Me.columnvalor_unitario.AllowDBNull = false
            Me.columntotal.AllowDBNull = false
            Me.columnsubtotal.AllowDBNull = false
            Me.columnacrescimo.AllowDBNull = false
            Me.columndesconto.AllowDBNull = false
            Me.columnservico.AllowDBNull = false
            Me.columnnome_cliente.AllowDBNull = false
            Me.columnnome_cliente.MaxLength = 100
            Me.columncpf_cnpj.AllowDBNull = false
            Me.columncpf_cnpj.MaxLength = 100
            Me.columnrps_serie.AllowDBNull = false
            Me.columnrps_numero.AllowDBNull = false
            Me.columncupom.AllowDBNull = false
            Me.columnperiodo.AllowDBNull = false
            Me.columnperiodo.MaxLength = 100
            Me.columngrupo.AllowDBNull = false
            Me.columngrupo.MaxLength = 100
            Me.columnsubgrupo.AllowDBNull = false
            Me.columnsubgrupo.MaxLength = 100
            Me.columnpacote_impressao.AllowDBNull = false
            Me.columnpacote_impressao.MaxLength = 100
            Me.columnmsg_tributacao.AllowDBNull = false
            Me.columnmsg_tributacao.MaxLength = 200
            Me.columncriptografia.AllowDBNull = false
            Me.columncriptografia.MaxLength = 200
            Me.columnlink_provedor.AllowDBNull = false
            Me.columnlink_provedor.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_bilheteiro_geradoRow() As gw_bilheteiro_geradoRow
            Return CType(Me.NewRow,gw_bilheteiro_geradoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_bilheteiro_geradoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_bilheteiro_geradoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent gw_bilheteiro_geradoRowChanged(Me, New gw_bilheteiro_geradoRowChangeEvent(CType(e.Row,gw_bilheteiro_geradoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent gw_bilheteiro_geradoRowChanging(Me, New gw_bilheteiro_geradoRowChangeEvent(CType(e.Row,gw_bilheteiro_geradoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent gw_bilheteiro_geradoRowDeleted(Me, New gw_bilheteiro_geradoRowChangeEvent(CType(e.Row,gw_bilheteiro_geradoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent gw_bilheteiro_geradoRowDeleting(Me, New gw_bilheteiro_geradoRowChangeEvent(CType(e.Row,gw_bilheteiro_geradoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_bilheteiro_geradoRow(ByVal row As gw_bilheteiro_geradoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As GwConexao = New GwConexao()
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
            attribute2.FixedValue = "gw_bilheteiro_geradoDataTable"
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
    Public Class gw_bilheteiro_geradoRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_bilheteiro_gerado As gw_bilheteiro_geradoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_bilheteiro_gerado = CType(Me.Table,gw_bilheteiro_geradoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.idColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_caixa() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_caixaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_caixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idloja() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.idlojaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.idlojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.codigo_operadorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.codigo_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora() As Date
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.datahoraColumn),Date)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.datahoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_base() As Date
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.data_baseColumn),Date)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.data_baseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property excluido() As Integer
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.excluidoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.excluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_fechamento() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_fechamentoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_fechamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property validado() As Integer
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.validadoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.validadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora_validado() As Date
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.datahora_validadoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.datahora_validadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property terminal_validado() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.terminal_validadoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.terminal_validadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador_validado() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.codigo_operador_validadoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.codigo_operador_validadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador_validado() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.nome_operador_validadoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.nome_operador_validadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_show() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_showColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_showColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property descricao_show() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.descricao_showColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.descricao_showColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_ingresso() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_ingressoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_ingressoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_pedido() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_pedidoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_pedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_rps() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.numero_rpsColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.numero_rpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_show() As Date
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.data_showColumn),Date)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.data_showColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vip() As Integer
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.vipColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.vipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_produto() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.codigo_produtoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.codigo_produtoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property descricao_produto() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.descricao_produtoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.descricao_produtoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtd() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.qtdColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.qtdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property valor_unitario() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.valor_unitarioColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.valor_unitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property total() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.totalColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subtotal() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.subtotalColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.subtotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property acrescimo() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.acrescimoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.acrescimoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property desconto() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.descontoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.descontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servico() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.servicoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.servicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_cliente() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.nome_clienteColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.nome_clienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cpf_cnpj() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.cpf_cnpjColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.cpf_cnpjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rps_serie() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.rps_serieColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.rps_serieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rps_numero() As Long
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.rps_numeroColumn),Long)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.rps_numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cupom() As Double
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.cupomColumn),Double)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.cupomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property periodo() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.periodoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.periodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property grupo() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.grupoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.grupoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subgrupo() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.subgrupoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.subgrupoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pacote_impressao() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.pacote_impressaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.pacote_impressaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property msg_tributacao() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.msg_tributacaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.msg_tributacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property criptografia() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.criptografiaColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.criptografiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property link_provedor() As String
            Get
                Return CType(Me(Me.tablegw_bilheteiro_gerado.link_provedorColumn),String)
            End Get
            Set
                Me(Me.tablegw_bilheteiro_gerado.link_provedorColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class gw_bilheteiro_geradoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As gw_bilheteiro_geradoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As gw_bilheteiro_geradoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As gw_bilheteiro_geradoRow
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
