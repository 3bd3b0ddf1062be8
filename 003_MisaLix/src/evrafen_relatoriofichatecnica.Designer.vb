Option Strict Off
Option Explicit On

Partial Public Class evrafen_relatoriofichatecnica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class gw_estoque_fichatecnicaDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_estoque_fichatecnicaRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnidloja As Global.System.Data.DataColumn
        
        Private columnnumero_caixa As Global.System.Data.DataColumn
        
        Private columncodigo_operador As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columnexcluido As Global.System.Data.DataColumn
        
        Private columndatahora As Global.System.Data.DataColumn
        
        Private columncodigo_produtomaster As Global.System.Data.DataColumn
        
        Private columndescricao_produtomaster As Global.System.Data.DataColumn
        
        Private columngrupo_master As Global.System.Data.DataColumn
        
        Private columnsubgrupo_master As Global.System.Data.DataColumn
        
        Private columnund_master As Global.System.Data.DataColumn
        
        Private columncodigo_insumo As Global.System.Data.DataColumn
        
        Private columndescricao_insumo As Global.System.Data.DataColumn
        
        Private columngrupo_insumo As Global.System.Data.DataColumn
        
        Private columnsubgrupo_insumo As Global.System.Data.DataColumn
        
        Private columnund_insumo As Global.System.Data.DataColumn
        
        Private columnpreco_compra As Global.System.Data.DataColumn
        
        Private columnqtd As Global.System.Data.DataColumn
        
        Private columnvalor_custo As Global.System.Data.DataColumn
        
        Private columnvalor_bruto As Global.System.Data.DataColumn
        
        Private columnfator As Global.System.Data.DataColumn
        
        Private columnund_vendainsumo As Global.System.Data.DataColumn
        
        Private columnrendimento_bruto As Global.System.Data.DataColumn
        
        Private columnopcao_perda As Global.System.Data.DataColumn
        
        Private columnvalor_perda As Global.System.Data.DataColumn
        
        Private columnrendimento_liquido As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_estoque_fichatecnicaRowChanged As gw_estoque_fichatecnicaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_estoque_fichatecnicaRowDeleting As gw_estoque_fichatecnicaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_estoque_fichatecnicaRowDeleted As gw_estoque_fichatecnicaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addgw_estoque_fichatecnicaRow(ByVal row As gw_estoque_fichatecnicaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_estoque_fichatecnicaRow( _
                    ByVal idloja As Long,  _
                    ByVal numero_caixa As Long,  _
                    ByVal codigo_operador As Long,  _
                    ByVal nome_operador As String,  _
                    ByVal excluido As Integer,  _
                    ByVal datahora As Date,  _
                    ByVal codigo_produtomaster As Long,  _
                    ByVal descricao_produtomaster As String,  _
                    ByVal grupo_master As String,  _
                    ByVal subgrupo_master As String,  _
                    ByVal und_master As String,  _
                    ByVal codigo_insumo As Long,  _
                    ByVal descricao_insumo As String,  _
                    ByVal grupo_insumo As String,  _
                    ByVal subgrupo_insumo As String,  _
                    ByVal und_insumo As String,  _
                    ByVal preco_compra As Double,  _
                    ByVal qtd As Double,  _
                    ByVal valor_custo As Double,  _
                    ByVal valor_bruto As Double,  _
                    ByVal fator As Double,  _
                    ByVal und_vendainsumo As String,  _
                    ByVal rendimento_bruto As Double,  _
                    ByVal opcao_perda As Integer,  _
                    ByVal valor_perda As Double,  _
                    ByVal rendimento_liquido As Double) As gw_estoque_fichatecnicaRow
            Dim rowgw_estoque_fichatecnicaRow As gw_estoque_fichatecnicaRow = CType(Me.NewRow,gw_estoque_fichatecnicaRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, idloja, numero_caixa, codigo_operador, nome_operador, excluido, datahora, codigo_produtomaster, descricao_produtomaster, grupo_master, subgrupo_master, und_master, codigo_insumo, descricao_insumo, grupo_insumo, subgrupo_insumo, und_insumo, preco_compra, qtd, valor_custo, valor_bruto, fator, und_vendainsumo, rendimento_bruto, opcao_perda, valor_perda, rendimento_liquido}
            rowgw_estoque_fichatecnicaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_estoque_fichatecnicaRow)
            Return rowgw_estoque_fichatecnicaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As gw_estoque_fichatecnicaRow
            Return CType(Me.Rows.Find(New Object() {id}),gw_estoque_fichatecnicaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_estoque_fichatecnicaDataTable = CType(MyBase.Clone,gw_estoque_fichatecnicaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_estoque_fichatecnicaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnidloja = MyBase.Columns("idloja")
            Me.columnnumero_caixa = MyBase.Columns("numero_caixa")
            Me.columncodigo_operador = MyBase.Columns("codigo_operador")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columnexcluido = MyBase.Columns("excluido")
            Me.columndatahora = MyBase.Columns("datahora")
            Me.columncodigo_produtomaster = MyBase.Columns("codigo_produtomaster")
            Me.columndescricao_produtomaster = MyBase.Columns("descricao_produtomaster")
            Me.columngrupo_master = MyBase.Columns("grupo_master")
            Me.columnsubgrupo_master = MyBase.Columns("subgrupo_master")
            Me.columnund_master = MyBase.Columns("und_master")
            Me.columncodigo_insumo = MyBase.Columns("codigo_insumo")
            Me.columndescricao_insumo = MyBase.Columns("descricao_insumo")
            Me.columngrupo_insumo = MyBase.Columns("grupo_insumo")
            Me.columnsubgrupo_insumo = MyBase.Columns("subgrupo_insumo")
            Me.columnund_insumo = MyBase.Columns("und_insumo")
            Me.columnpreco_compra = MyBase.Columns("preco_compra")
            Me.columnqtd = MyBase.Columns("qtd")
            Me.columnvalor_custo = MyBase.Columns("valor_custo")
            Me.columnvalor_bruto = MyBase.Columns("valor_bruto")
            Me.columnfator = MyBase.Columns("fator")
            Me.columnund_vendainsumo = MyBase.Columns("und_vendainsumo")
            Me.columnrendimento_bruto = MyBase.Columns("rendimento_bruto")
            Me.columnopcao_perda = MyBase.Columns("opcao_perda")
            Me.columnvalor_perda = MyBase.Columns("valor_perda")
            Me.columnrendimento_liquido = MyBase.Columns("rendimento_liquido")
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
            Me.columnexcluido = New Global.System.Data.DataColumn("excluido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcluido)
            Me.columndatahora = New Global.System.Data.DataColumn("datahora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora)
            Me.columncodigo_produtomaster = New Global.System.Data.DataColumn("codigo_produtomaster", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_produtomaster)
            Me.columndescricao_produtomaster = New Global.System.Data.DataColumn("descricao_produtomaster", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_produtomaster)
            Me.columngrupo_master = New Global.System.Data.DataColumn("grupo_master", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo_master)
            Me.columnsubgrupo_master = New Global.System.Data.DataColumn("subgrupo_master", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubgrupo_master)
            Me.columnund_master = New Global.System.Data.DataColumn("und_master", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnund_master)
            Me.columncodigo_insumo = New Global.System.Data.DataColumn("codigo_insumo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_insumo)
            Me.columndescricao_insumo = New Global.System.Data.DataColumn("descricao_insumo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_insumo)
            Me.columngrupo_insumo = New Global.System.Data.DataColumn("grupo_insumo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo_insumo)
            Me.columnsubgrupo_insumo = New Global.System.Data.DataColumn("subgrupo_insumo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubgrupo_insumo)
            Me.columnund_insumo = New Global.System.Data.DataColumn("und_insumo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnund_insumo)
            Me.columnpreco_compra = New Global.System.Data.DataColumn("preco_compra", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpreco_compra)
            Me.columnqtd = New Global.System.Data.DataColumn("qtd", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd)
            Me.columnvalor_custo = New Global.System.Data.DataColumn("valor_custo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor_custo)
            Me.columnvalor_bruto = New Global.System.Data.DataColumn("valor_bruto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor_bruto)
            Me.columnfator = New Global.System.Data.DataColumn("fator", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfator)
            Me.columnund_vendainsumo = New Global.System.Data.DataColumn("und_vendainsumo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnund_vendainsumo)
            Me.columnrendimento_bruto = New Global.System.Data.DataColumn("rendimento_bruto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrendimento_bruto)
            Me.columnopcao_perda = New Global.System.Data.DataColumn("opcao_perda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopcao_perda)
            Me.columnvalor_perda = New Global.System.Data.DataColumn("valor_perda", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor_perda)
            Me.columnrendimento_liquido = New Global.System.Data.DataColumn("rendimento_liquido", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrendimento_liquido)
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
            Me.columnexcluido.AllowDBNull = false
            Me.columndatahora.AllowDBNull = false
            Me.columncodigo_produtomaster.AllowDBNull = false
            Me.columndescricao_produtomaster.AllowDBNull = false
            Me.columndescricao_produtomaster.MaxLength = 100
            Me.columngrupo_master.AllowDBNull = false
            Me.columngrupo_master.MaxLength = 500
            Me.columnsubgrupo_master.AllowDBNull = false
            Me.columnsubgrupo_master.MaxLength = 500
            Me.columnund_master.AllowDBNull = false
            Me.columnund_master.MaxLength = 500
            Me.columncodigo_insumo.AllowDBNull = false
            Me.columndescricao_insumo.AllowDBNull = false
            Me.columndescricao_insumo.MaxLength = 100
            Me.columngrupo_insumo.AllowDBNull = false
            Me.columngrupo_insumo.MaxLength = 500
            Me.columnsubgrupo_insumo.AllowDBNull = false
            Me.columnsubgrupo_insumo.MaxLength = 500
            Me.columnund_insumo.AllowDBNull = false
            Me.columnund_insumo.MaxLength = 500
            Me.columnpreco_compra.AllowDBNull = false
            Me.columnqtd.AllowDBNull = false
            Me.columnvalor_custo.AllowDBNull = false
            Me.columnvalor_bruto.AllowDBNull = false
            Me.columnfator.AllowDBNull = false
            Me.columnund_vendainsumo.AllowDBNull = false
            Me.columnund_vendainsumo.MaxLength = 100
            Me.columnrendimento_bruto.AllowDBNull = false
            Me.columnopcao_perda.AllowDBNull = false
            Me.columnvalor_perda.AllowDBNull = false
            Me.columnrendimento_liquido.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_estoque_fichatecnicaRow() As gw_estoque_fichatecnicaRow
            Return CType(Me.NewRow,gw_estoque_fichatecnicaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_estoque_fichatecnicaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_estoque_fichatecnicaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent gw_estoque_fichatecnicaRowChanged(Me, New gw_estoque_fichatecnicaRowChangeEvent(CType(e.Row,gw_estoque_fichatecnicaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent gw_estoque_fichatecnicaRowChanging(Me, New gw_estoque_fichatecnicaRowChangeEvent(CType(e.Row,gw_estoque_fichatecnicaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent gw_estoque_fichatecnicaRowDeleted(Me, New gw_estoque_fichatecnicaRowChangeEvent(CType(e.Row,gw_estoque_fichatecnicaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent gw_estoque_fichatecnicaRowDeleting(Me, New gw_estoque_fichatecnicaRowChangeEvent(CType(e.Row,gw_estoque_fichatecnicaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_estoque_fichatecnicaRow(ByVal row As gw_estoque_fichatecnicaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As evrafen_relatoriofichatecnica = New evrafen_relatoriofichatecnica()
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
            attribute2.FixedValue = "gw_estoque_fichatecnicaDataTable"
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
    
End Class
