'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dtSuporteOs"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dtSuporteOs
    Inherits Global.System.Data.DataSet
    
    Private tablegw_assistencia_os As gw_assistencia_osDataTable
    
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
            If (Not (ds.Tables("gw_assistencia_os")) Is Nothing) Then
                MyBase.Tables.Add(New gw_assistencia_osDataTable(ds.Tables("gw_assistencia_os")))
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
    Public ReadOnly Property gw_assistencia_os() As gw_assistencia_osDataTable
        Get
            Return Me.tablegw_assistencia_os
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
        Dim cln As dtSuporteOs = CType(MyBase.Clone,dtSuporteOs)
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
            If (Not (ds.Tables("gw_assistencia_os")) Is Nothing) Then
                MyBase.Tables.Add(New gw_assistencia_osDataTable(ds.Tables("gw_assistencia_os")))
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
        Me.tablegw_assistencia_os = CType(MyBase.Tables("gw_assistencia_os"),gw_assistencia_osDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegw_assistencia_os) Is Nothing) Then
                Me.tablegw_assistencia_os.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dtSuporteOs"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dtSuporteOs.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablegw_assistencia_os = New gw_assistencia_osDataTable()
        MyBase.Tables.Add(Me.tablegw_assistencia_os)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegw_assistencia_os() As Boolean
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
        Dim ds As dtSuporteOs = New dtSuporteOs()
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
    Public Delegate Sub gw_assistencia_osRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_assistencia_osRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class gw_assistencia_osDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_assistencia_osRow)
        
        Private columnnumero_os As Global.System.Data.DataColumn
        
        Private columndatahora As Global.System.Data.DataColumn
        
        Private columncodigo_cliente As Global.System.Data.DataColumn
        
        Private columnfantasia As Global.System.Data.DataColumn
        
        Private columnrazao As Global.System.Data.DataColumn
        
        Private columnocorrencia As Global.System.Data.DataColumn
        
        Private columnsolucao As Global.System.Data.DataColumn
        
        Private columncodigo_operador As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columncodigo_tecnico As Global.System.Data.DataColumn
        
        Private columnnome_tecnico As Global.System.Data.DataColumn
        
        Private columndata_iniciado As Global.System.Data.DataColumn
        
        Private columnhora_iniciado As Global.System.Data.DataColumn
        
        Private columndatahora_iniciado As Global.System.Data.DataColumn
        
        Private columndata_previsao As Global.System.Data.DataColumn
        
        Private columnhora_previsao As Global.System.Data.DataColumn
        
        Private columndatahora_previsao As Global.System.Data.DataColumn
        
        Private columnsistema As Global.System.Data.DataColumn
        
        Private columnsolicitante As Global.System.Data.DataColumn
        
        Private columnnumero_orcamento As Global.System.Data.DataColumn
        
        Private columnnumero_contapagar As Global.System.Data.DataColumn
        
        Private columnfantasia_empresa As Global.System.Data.DataColumn
        
        Private columnrazao_empresa As Global.System.Data.DataColumn
        
        Private columnmodulo As Global.System.Data.DataColumn
        
        Private columnsub_modulo As Global.System.Data.DataColumn
        
        Private columnempresa_endereco As Global.System.Data.DataColumn
        
        Private columnempresa_numero As Global.System.Data.DataColumn
        
        Private columnempresa_bairro As Global.System.Data.DataColumn
        
        Private columnempresa_cidade As Global.System.Data.DataColumn
        
        Private columnempresa_ddd As Global.System.Data.DataColumn
        
        Private columnempresa_telefone As Global.System.Data.DataColumn
        
        Private columnempresa_cnpj As Global.System.Data.DataColumn
        
        Private columnempresa_ie As Global.System.Data.DataColumn
        
        Private columncliente_endereco As Global.System.Data.DataColumn
        
        Private columncliente_endereco_numero As Global.System.Data.DataColumn
        
        Private columncliente_endereco_complemento As Global.System.Data.DataColumn
        
        Private columncliente_bairro As Global.System.Data.DataColumn
        
        Private columncliente_cidade As Global.System.Data.DataColumn
        
        Private columncliente_cnpj As Global.System.Data.DataColumn
        
        Private columncliente_ddd As Global.System.Data.DataColumn
        
        Private columncliente_telefone As Global.System.Data.DataColumn
        
        Private columnencaminhado As Global.System.Data.DataColumn
        
        Private columnfinalizado As Global.System.Data.DataColumn
        
        Private columndatahora_finalizado As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "gw_assistencia_os"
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
        Public ReadOnly Property numero_osColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_os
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
        Public ReadOnly Property codigo_clienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_cliente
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
        Public ReadOnly Property ocorrenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnocorrencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property solucaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsolucao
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
        Public ReadOnly Property codigo_tecnicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_tecnico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nome_tecnicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_tecnico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_iniciadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_iniciado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora_iniciadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora_iniciado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property datahora_iniciadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora_iniciado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property data_previsaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_previsao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hora_previsaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora_previsao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property datahora_previsaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora_previsao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property solicitanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsolicitante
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
        Public ReadOnly Property numero_contapagarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_contapagar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fantasia_empresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfantasia_empresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property razao_empresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrazao_empresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property moduloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmodulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sub_moduloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsub_modulo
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
        Public ReadOnly Property cliente_enderecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_endereco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_endereco_numeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_endereco_numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_endereco_complementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_endereco_complemento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_bairroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_bairro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_cidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_cidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_cnpjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_cnpj
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_dddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_ddd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cliente_telefoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente_telefone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property encaminhadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnencaminhado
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
        Public ReadOnly Property datahora_finalizadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora_finalizado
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As gw_assistencia_osRow
            Get
                Return CType(Me.Rows(index),gw_assistencia_osRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_assistencia_osRowChanging As gw_assistencia_osRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_assistencia_osRowChanged As gw_assistencia_osRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_assistencia_osRowDeleting As gw_assistencia_osRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_assistencia_osRowDeleted As gw_assistencia_osRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_assistencia_osRow(ByVal row As gw_assistencia_osRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_assistencia_osRow( _
                    ByVal numero_os As Long,  _
                    ByVal datahora As Date,  _
                    ByVal codigo_cliente As Long,  _
                    ByVal fantasia As String,  _
                    ByVal razao As String,  _
                    ByVal ocorrencia As String,  _
                    ByVal solucao As String,  _
                    ByVal codigo_operador As Long,  _
                    ByVal nome_operador As String,  _
                    ByVal codigo_tecnico As Long,  _
                    ByVal nome_tecnico As String,  _
                    ByVal data_iniciado As Date,  _
                    ByVal hora_iniciado As System.TimeSpan,  _
                    ByVal datahora_iniciado As Date,  _
                    ByVal data_previsao As Date,  _
                    ByVal hora_previsao As System.TimeSpan,  _
                    ByVal datahora_previsao As Date,  _
                    ByVal sistema As String,  _
                    ByVal solicitante As String,  _
                    ByVal numero_orcamento As Long,  _
                    ByVal numero_contapagar As Long,  _
                    ByVal fantasia_empresa As String,  _
                    ByVal razao_empresa As String,  _
                    ByVal modulo As String,  _
                    ByVal sub_modulo As String,  _
                    ByVal empresa_endereco As String,  _
                    ByVal empresa_numero As String,  _
                    ByVal empresa_bairro As String,  _
                    ByVal empresa_cidade As String,  _
                    ByVal empresa_ddd As String,  _
                    ByVal empresa_telefone As String,  _
                    ByVal empresa_cnpj As String,  _
                    ByVal empresa_ie As String,  _
                    ByVal cliente_endereco As String,  _
                    ByVal cliente_endereco_numero As String,  _
                    ByVal cliente_endereco_complemento As String,  _
                    ByVal cliente_bairro As String,  _
                    ByVal cliente_cidade As String,  _
                    ByVal cliente_cnpj As String,  _
                    ByVal cliente_ddd As String,  _
                    ByVal cliente_telefone As String,  _
                    ByVal encaminhado As Integer,  _
                    ByVal finalizado As Integer,  _
                    ByVal datahora_finalizado As Date) As gw_assistencia_osRow
            Dim rowgw_assistencia_osRow As gw_assistencia_osRow = CType(Me.NewRow,gw_assistencia_osRow)
            Dim columnValuesArray() As Object = New Object() {numero_os, datahora, codigo_cliente, fantasia, razao, ocorrencia, solucao, codigo_operador, nome_operador, codigo_tecnico, nome_tecnico, data_iniciado, hora_iniciado, datahora_iniciado, data_previsao, hora_previsao, datahora_previsao, sistema, solicitante, numero_orcamento, numero_contapagar, fantasia_empresa, razao_empresa, modulo, sub_modulo, empresa_endereco, empresa_numero, empresa_bairro, empresa_cidade, empresa_ddd, empresa_telefone, empresa_cnpj, empresa_ie, cliente_endereco, cliente_endereco_numero, cliente_endereco_complemento, cliente_bairro, cliente_cidade, cliente_cnpj, cliente_ddd, cliente_telefone, encaminhado, finalizado, datahora_finalizado}
            rowgw_assistencia_osRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_assistencia_osRow)
            Return rowgw_assistencia_osRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_assistencia_osDataTable = CType(MyBase.Clone,gw_assistencia_osDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_assistencia_osDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnumero_os = MyBase.Columns("numero_os")
            Me.columndatahora = MyBase.Columns("datahora")
            Me.columncodigo_cliente = MyBase.Columns("codigo_cliente")
            Me.columnfantasia = MyBase.Columns("fantasia")
            Me.columnrazao = MyBase.Columns("razao")
            Me.columnocorrencia = MyBase.Columns("ocorrencia")
            Me.columnsolucao = MyBase.Columns("solucao")
            Me.columncodigo_operador = MyBase.Columns("codigo_operador")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columncodigo_tecnico = MyBase.Columns("codigo_tecnico")
            Me.columnnome_tecnico = MyBase.Columns("nome_tecnico")
            Me.columndata_iniciado = MyBase.Columns("data_iniciado")
            Me.columnhora_iniciado = MyBase.Columns("hora_iniciado")
            Me.columndatahora_iniciado = MyBase.Columns("datahora_iniciado")
            Me.columndata_previsao = MyBase.Columns("data_previsao")
            Me.columnhora_previsao = MyBase.Columns("hora_previsao")
            Me.columndatahora_previsao = MyBase.Columns("datahora_previsao")
            Me.columnsistema = MyBase.Columns("sistema")
            Me.columnsolicitante = MyBase.Columns("solicitante")
            Me.columnnumero_orcamento = MyBase.Columns("numero_orcamento")
            Me.columnnumero_contapagar = MyBase.Columns("numero_contapagar")
            Me.columnfantasia_empresa = MyBase.Columns("fantasia_empresa")
            Me.columnrazao_empresa = MyBase.Columns("razao_empresa")
            Me.columnmodulo = MyBase.Columns("modulo")
            Me.columnsub_modulo = MyBase.Columns("sub_modulo")
            Me.columnempresa_endereco = MyBase.Columns("empresa_endereco")
            Me.columnempresa_numero = MyBase.Columns("empresa_numero")
            Me.columnempresa_bairro = MyBase.Columns("empresa_bairro")
            Me.columnempresa_cidade = MyBase.Columns("empresa_cidade")
            Me.columnempresa_ddd = MyBase.Columns("empresa_ddd")
            Me.columnempresa_telefone = MyBase.Columns("empresa_telefone")
            Me.columnempresa_cnpj = MyBase.Columns("empresa_cnpj")
            Me.columnempresa_ie = MyBase.Columns("empresa_ie")
            Me.columncliente_endereco = MyBase.Columns("cliente_endereco")
            Me.columncliente_endereco_numero = MyBase.Columns("cliente_endereco_numero")
            Me.columncliente_endereco_complemento = MyBase.Columns("cliente_endereco_complemento")
            Me.columncliente_bairro = MyBase.Columns("cliente_bairro")
            Me.columncliente_cidade = MyBase.Columns("cliente_cidade")
            Me.columncliente_cnpj = MyBase.Columns("cliente_cnpj")
            Me.columncliente_ddd = MyBase.Columns("cliente_ddd")
            Me.columncliente_telefone = MyBase.Columns("cliente_telefone")
            Me.columnencaminhado = MyBase.Columns("encaminhado")
            Me.columnfinalizado = MyBase.Columns("finalizado")
            Me.columndatahora_finalizado = MyBase.Columns("datahora_finalizado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnumero_os = New Global.System.Data.DataColumn("numero_os", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_os)
            Me.columndatahora = New Global.System.Data.DataColumn("datahora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora)
            Me.columncodigo_cliente = New Global.System.Data.DataColumn("codigo_cliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_cliente)
            Me.columnfantasia = New Global.System.Data.DataColumn("fantasia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfantasia)
            Me.columnrazao = New Global.System.Data.DataColumn("razao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazao)
            Me.columnocorrencia = New Global.System.Data.DataColumn("ocorrencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnocorrencia)
            Me.columnsolucao = New Global.System.Data.DataColumn("solucao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsolucao)
            Me.columncodigo_operador = New Global.System.Data.DataColumn("codigo_operador", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_operador)
            Me.columnnome_operador = New Global.System.Data.DataColumn("nome_operador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_operador)
            Me.columncodigo_tecnico = New Global.System.Data.DataColumn("codigo_tecnico", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_tecnico)
            Me.columnnome_tecnico = New Global.System.Data.DataColumn("nome_tecnico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_tecnico)
            Me.columndata_iniciado = New Global.System.Data.DataColumn("data_iniciado", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_iniciado)
            Me.columnhora_iniciado = New Global.System.Data.DataColumn("hora_iniciado", GetType(System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora_iniciado)
            Me.columndatahora_iniciado = New Global.System.Data.DataColumn("datahora_iniciado", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora_iniciado)
            Me.columndata_previsao = New Global.System.Data.DataColumn("data_previsao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_previsao)
            Me.columnhora_previsao = New Global.System.Data.DataColumn("hora_previsao", GetType(System.TimeSpan), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhora_previsao)
            Me.columndatahora_previsao = New Global.System.Data.DataColumn("datahora_previsao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora_previsao)
            Me.columnsistema = New Global.System.Data.DataColumn("sistema", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsistema)
            Me.columnsolicitante = New Global.System.Data.DataColumn("solicitante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsolicitante)
            Me.columnnumero_orcamento = New Global.System.Data.DataColumn("numero_orcamento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_orcamento)
            Me.columnnumero_contapagar = New Global.System.Data.DataColumn("numero_contapagar", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_contapagar)
            Me.columnfantasia_empresa = New Global.System.Data.DataColumn("fantasia_empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfantasia_empresa)
            Me.columnrazao_empresa = New Global.System.Data.DataColumn("razao_empresa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazao_empresa)
            Me.columnmodulo = New Global.System.Data.DataColumn("modulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodulo)
            Me.columnsub_modulo = New Global.System.Data.DataColumn("sub_modulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsub_modulo)
            Me.columnempresa_endereco = New Global.System.Data.DataColumn("empresa_endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_endereco)
            Me.columnempresa_numero = New Global.System.Data.DataColumn("empresa_numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_numero)
            Me.columnempresa_bairro = New Global.System.Data.DataColumn("empresa_bairro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_bairro)
            Me.columnempresa_cidade = New Global.System.Data.DataColumn("empresa_cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_cidade)
            Me.columnempresa_ddd = New Global.System.Data.DataColumn("empresa_ddd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_ddd)
            Me.columnempresa_telefone = New Global.System.Data.DataColumn("empresa_telefone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_telefone)
            Me.columnempresa_cnpj = New Global.System.Data.DataColumn("empresa_cnpj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_cnpj)
            Me.columnempresa_ie = New Global.System.Data.DataColumn("empresa_ie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresa_ie)
            Me.columncliente_endereco = New Global.System.Data.DataColumn("cliente_endereco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_endereco)
            Me.columncliente_endereco_numero = New Global.System.Data.DataColumn("cliente_endereco_numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_endereco_numero)
            Me.columncliente_endereco_complemento = New Global.System.Data.DataColumn("cliente_endereco_complemento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_endereco_complemento)
            Me.columncliente_bairro = New Global.System.Data.DataColumn("cliente_bairro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_bairro)
            Me.columncliente_cidade = New Global.System.Data.DataColumn("cliente_cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_cidade)
            Me.columncliente_cnpj = New Global.System.Data.DataColumn("cliente_cnpj", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_cnpj)
            Me.columncliente_ddd = New Global.System.Data.DataColumn("cliente_ddd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_ddd)
            Me.columncliente_telefone = New Global.System.Data.DataColumn("cliente_telefone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente_telefone)
            Me.columnencaminhado = New Global.System.Data.DataColumn("encaminhado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnencaminhado)
            Me.columnfinalizado = New Global.System.Data.DataColumn("finalizado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinalizado)
            Me.columndatahora_finalizado = New Global.System.Data.DataColumn("datahora_finalizado", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora_finalizado)
            Me.columnnumero_os.AllowDBNull = false
            Me.columndatahora.AllowDBNull = false
            Me.columncodigo_cliente.AllowDBNull = false
            Me.columnfantasia.AllowDBNull = false
            Me.columnfantasia.MaxLength = 100
            Me.columnrazao.AllowDBNull = false
            Me.columnrazao.MaxLength = 100
            Me.columnocorrencia.MaxLength = 21845
            Me.columnsolucao.MaxLength = 21845
            Me.columncodigo_operador.AllowDBNull = false
            Me.columnnome_operador.AllowDBNull = false
            Me.columnnome_operador.MaxLength = 100
            Me.columncodigo_tecnico.AllowDBNull = false
            Me.columnnome_tecnico.AllowDBNull = false
            Me.columnnome_tecnico.MaxLength = 100
            Me.columndata_iniciado.AllowDBNull = false
            Me.columnhora_iniciado.AllowDBNull = false
            Me.columndatahora_iniciado.AllowDBNull = false
            Me.columndata_previsao.AllowDBNull = false
            Me.columnhora_previsao.AllowDBNull = false
            Me.columndatahora_previsao.AllowDBNull = false
            Me.columnsistema.AllowDBNull = false
            Me.columnsistema.MaxLength = 100
            Me.columnsolicitante.AllowDBNull = false
            Me.columnsolicitante.MaxLength = 100
            Me.columnnumero_orcamento.AllowDBNull = false
            Me.columnnumero_contapagar.AllowDBNull = false
            Me.columnfantasia_empresa.AllowDBNull = false
            Me.columnfantasia_empresa.MaxLength = 100
            Me.columnrazao_empresa.AllowDBNull = false
            Me.columnrazao_empresa.MaxLength = 100
            Me.columnmodulo.AllowDBNull = false
            Me.columnmodulo.MaxLength = 100
            Me.columnsub_modulo.AllowDBNull = false
            Me.columnsub_modulo.MaxLength = 100
            Me.columnempresa_endereco.AllowDBNull = false
            Me.columnempresa_endereco.MaxLength = 100
            Me.columnempresa_numero.AllowDBNull = false
            Me.columnempresa_numero.MaxLength = 100
            Me.columnempresa_bairro.AllowDBNull = false
            Me.columnempresa_bairro.MaxLength = 100
            Me.columnempresa_cidade.AllowDBNull = false
            Me.columnempresa_cidade.MaxLength = 100
            Me.columnempresa_ddd.AllowDBNull = false
            Me.columnempresa_ddd.MaxLength = 100
            Me.columnempresa_telefone.AllowDBNull = false
            Me.columnempresa_telefone.MaxLength = 100
            Me.columnempresa_cnpj.AllowDBNull = false
            Me.columnempresa_cnpj.MaxLength = 100
            Me.columnempresa_ie.AllowDBNull = false
            Me.columnempresa_ie.MaxLength = 100
            Me.columncliente_endereco.AllowDBNull = false
            Me.columncliente_endereco.MaxLength = 100
            Me.columncliente_endereco_numero.AllowDBNull = false
            Me.columncliente_endereco_numero.MaxLength = 100
            Me.columncliente_endereco_complemento.AllowDBNull = false
            Me.columncliente_endereco_complemento.MaxLength = 100
            Me.columncliente_bairro.AllowDBNull = false
            Me.columncliente_bairro.MaxLength = 100
            Me.columncliente_cidade.AllowDBNull = false
            Me.columncliente_cidade.MaxLength = 100
            Me.columncliente_cnpj.AllowDBNull = false
            Me.columncliente_cnpj.MaxLength = 100
            Me.columncliente_ddd.AllowDBNull = false
            Me.columncliente_ddd.MaxLength = 100
            Me.columncliente_telefone.AllowDBNull = false
            Me.columncliente_telefone.MaxLength = 100
            Me.columnencaminhado.AllowDBNull = false
            Me.columnfinalizado.AllowDBNull = false
            Me.columndatahora_finalizado.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_assistencia_osRow() As gw_assistencia_osRow
            Return CType(Me.NewRow,gw_assistencia_osRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_assistencia_osRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_assistencia_osRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.gw_assistencia_osRowChangedEvent) Is Nothing) Then
                RaiseEvent gw_assistencia_osRowChanged(Me, New gw_assistencia_osRowChangeEvent(CType(e.Row,gw_assistencia_osRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.gw_assistencia_osRowChangingEvent) Is Nothing) Then
                RaiseEvent gw_assistencia_osRowChanging(Me, New gw_assistencia_osRowChangeEvent(CType(e.Row,gw_assistencia_osRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.gw_assistencia_osRowDeletedEvent) Is Nothing) Then
                RaiseEvent gw_assistencia_osRowDeleted(Me, New gw_assistencia_osRowChangeEvent(CType(e.Row,gw_assistencia_osRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.gw_assistencia_osRowDeletingEvent) Is Nothing) Then
                RaiseEvent gw_assistencia_osRowDeleting(Me, New gw_assistencia_osRowChangeEvent(CType(e.Row,gw_assistencia_osRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_assistencia_osRow(ByVal row As gw_assistencia_osRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dtSuporteOs = New dtSuporteOs()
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
            attribute2.FixedValue = "gw_assistencia_osDataTable"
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
    Public Class gw_assistencia_osRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_assistencia_os As gw_assistencia_osDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_assistencia_os = CType(Me.Table,gw_assistencia_osDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_os() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.numero_osColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.numero_osColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.datahoraColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.datahoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_cliente() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.codigo_clienteColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.codigo_clienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fantasia() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.fantasiaColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.fantasiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property razao() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.razaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.razaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ocorrencia() As String
            Get
                Try 
                    Return CType(Me(Me.tablegw_assistencia_os.ocorrenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ocorrencia' in table 'gw_assistencia_os' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegw_assistencia_os.ocorrenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property solucao() As String
            Get
                Try 
                    Return CType(Me(Me.tablegw_assistencia_os.solucaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'solucao' in table 'gw_assistencia_os' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablegw_assistencia_os.solucaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.codigo_operadorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.codigo_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_tecnico() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.codigo_tecnicoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.codigo_tecnicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_tecnico() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.nome_tecnicoColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.nome_tecnicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_iniciado() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.data_iniciadoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.data_iniciadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property hora_iniciado() As System.TimeSpan
            Get
                Dim value As Object = Me(Me.tablegw_assistencia_os.hora_iniciadoColumn)
                If (value Is Nothing) Then
                    Return New System.TimeSpan()
                Else
                    Return CType(value,System.TimeSpan)
                End If
            End Get
            Set
                Me(Me.tablegw_assistencia_os.hora_iniciadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora_iniciado() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.datahora_iniciadoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.datahora_iniciadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property data_previsao() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.data_previsaoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.data_previsaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property hora_previsao() As System.TimeSpan
            Get
                Dim value As Object = Me(Me.tablegw_assistencia_os.hora_previsaoColumn)
                If (value Is Nothing) Then
                    Return New System.TimeSpan()
                Else
                    Return CType(value,System.TimeSpan)
                End If
            End Get
            Set
                Me(Me.tablegw_assistencia_os.hora_previsaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora_previsao() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.datahora_previsaoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.datahora_previsaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sistema() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.sistemaColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.sistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property solicitante() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.solicitanteColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.solicitanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_orcamento() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.numero_orcamentoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.numero_orcamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_contapagar() As Long
            Get
                Return CType(Me(Me.tablegw_assistencia_os.numero_contapagarColumn),Long)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.numero_contapagarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fantasia_empresa() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.fantasia_empresaColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.fantasia_empresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property razao_empresa() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.razao_empresaColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.razao_empresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property modulo() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.moduloColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.moduloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sub_modulo() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.sub_moduloColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.sub_moduloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_endereco() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_enderecoColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_enderecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_numero() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_numeroColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_bairro() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_bairroColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_bairroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_cidade() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_cidadeColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_cidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_ddd() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_dddColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_dddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_telefone() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_telefoneColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_telefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_cnpj() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_cnpjColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_cnpjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empresa_ie() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.empresa_ieColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.empresa_ieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_endereco() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_enderecoColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_enderecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_endereco_numero() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_endereco_numeroColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_endereco_numeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_endereco_complemento() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_endereco_complementoColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_endereco_complementoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_bairro() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_bairroColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_bairroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_cidade() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_cidadeColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_cidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_cnpj() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_cnpjColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_cnpjColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_ddd() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_dddColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_dddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cliente_telefone() As String
            Get
                Return CType(Me(Me.tablegw_assistencia_os.cliente_telefoneColumn),String)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.cliente_telefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property encaminhado() As Integer
            Get
                Return CType(Me(Me.tablegw_assistencia_os.encaminhadoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.encaminhadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property finalizado() As Integer
            Get
                Return CType(Me(Me.tablegw_assistencia_os.finalizadoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.finalizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora_finalizado() As Date
            Get
                Return CType(Me(Me.tablegw_assistencia_os.datahora_finalizadoColumn),Date)
            End Get
            Set
                Me(Me.tablegw_assistencia_os.datahora_finalizadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsocorrenciaNull() As Boolean
            Return Me.IsNull(Me.tablegw_assistencia_os.ocorrenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetocorrenciaNull()
            Me(Me.tablegw_assistencia_os.ocorrenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssolucaoNull() As Boolean
            Return Me.IsNull(Me.tablegw_assistencia_os.solucaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsolucaoNull()
            Me(Me.tablegw_assistencia_os.solucaoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class gw_assistencia_osRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As gw_assistencia_osRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As gw_assistencia_osRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As gw_assistencia_osRow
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
