Partial Public Class evrafen_relatoriofichatecnica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class gw_produtoDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_produtoRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_produtoRowChanging As gw_produtoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_produtoRowChanged As gw_produtoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_produtoRowDeleting As gw_produtoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event gw_produtoRowDeleted As gw_produtoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newgw_produtoRow() As gw_produtoRow
            Return CType(Me.NewRow,gw_produtoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New gw_produtoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(gw_produtoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.gw_produtoRowChangedEvent) Is Nothing) Then
                RaiseEvent gw_produtoRowChanged(Me, New gw_produtoRowChangeEvent(CType(e.Row,gw_produtoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.gw_produtoRowChangingEvent) Is Nothing) Then
                RaiseEvent gw_produtoRowChanging(Me, New gw_produtoRowChangeEvent(CType(e.Row,gw_produtoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.gw_produtoRowDeletedEvent) Is Nothing) Then
                RaiseEvent gw_produtoRowDeleted(Me, New gw_produtoRowChangeEvent(CType(e.Row,gw_produtoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.gw_produtoRowDeletingEvent) Is Nothing) Then
                RaiseEvent gw_produtoRowDeleting(Me, New gw_produtoRowChangeEvent(CType(e.Row,gw_produtoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removegw_produtoRow(ByVal row As gw_produtoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As evrafen_relatoriofichatecnica = New evrafen_relatoriofichatecnica
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "gw_produtoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class gw_estoque_fichatecnicaRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_estoque_fichatecnica As gw_estoque_fichatecnicaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_estoque_fichatecnica = CType(Me.Table,gw_estoque_fichatecnicaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.idColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idloja() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.idlojaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.idlojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_caixa() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.numero_caixaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.numero_caixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.codigo_operadorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.codigo_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property excluido() As Integer
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.excluidoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.excluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora() As Date
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.datahoraColumn),Date)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.datahoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_produtomaster() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.codigo_produtomasterColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.codigo_produtomasterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property descricao_produtomaster() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.descricao_produtomasterColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.descricao_produtomasterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property grupo_master() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.grupo_masterColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.grupo_masterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subgrupo_master() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.subgrupo_masterColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.subgrupo_masterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property und_master() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.und_masterColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.und_masterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_insumo() As Long
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.codigo_insumoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.codigo_insumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property descricao_insumo() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.descricao_insumoColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.descricao_insumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property grupo_insumo() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.grupo_insumoColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.grupo_insumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subgrupo_insumo() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.subgrupo_insumoColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.subgrupo_insumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property und_insumo() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.und_insumoColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.und_insumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property preco_compra() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.preco_compraColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.preco_compraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtd() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.qtdColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.qtdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property valor_custo() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.valor_custoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.valor_custoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property valor_bruto() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.valor_brutoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.valor_brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fator() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.fatorColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.fatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property und_vendainsumo() As String
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.und_vendainsumoColumn),String)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.und_vendainsumoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rendimento_bruto() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.rendimento_brutoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.rendimento_brutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property opcao_perda() As Integer
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.opcao_perdaColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.opcao_perdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property valor_perda() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.valor_perdaColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.valor_perdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rendimento_liquido() As Double
            Get
                Return CType(Me(Me.tablegw_estoque_fichatecnica.rendimento_liquidoColumn),Double)
            End Get
            Set
                Me(Me.tablegw_estoque_fichatecnica.rendimento_liquidoColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class gw_produtoRow
        Inherits Global.System.Data.DataRow
        
        Private tablegw_produto As gw_produtoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablegw_produto = CType(Me.Table,gw_produtoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Long
            Get
                Return CType(Me(Me.tablegw_produto.idColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo() As Long
            Get
                Return CType(Me(Me.tablegw_produto.codigoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.codigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property descricao() As String
            Get
                Return CType(Me(Me.tablegw_produto.descricaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.descricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property grupo() As String
            Get
                Return CType(Me(Me.tablegw_produto.grupoColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.grupoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subgrupo() As String
            Get
                Return CType(Me(Me.tablegw_produto.subgrupoColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.subgrupoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property valor_venda() As Double
            Get
                Return CType(Me(Me.tablegw_produto.valor_vendaColumn),Double)
            End Get
            Set
                Me(Me.tablegw_produto.valor_vendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property und_venda() As String
            Get
                Return CType(Me(Me.tablegw_produto.und_vendaColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.und_vendaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tributo() As String
            Get
                Return CType(Me(Me.tablegw_produto.tributoColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.tributoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property alicota() As Double
            Get
                Return CType(Me(Me.tablegw_produto.alicotaColumn),Double)
            End Get
            Set
                Me(Me.tablegw_produto.alicotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property impressao() As String
            Get
                Return CType(Me(Me.tablegw_produto.impressaoColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.impressaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property idloja() As Long
            Get
                Return CType(Me(Me.tablegw_produto.idlojaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.idlojaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numero_caixa() As Long
            Get
                Return CType(Me(Me.tablegw_produto.numero_caixaColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.numero_caixaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datahora() As Date
            Get
                Return CType(Me(Me.tablegw_produto.datahoraColumn),Date)
            End Get
            Set
                Me(Me.tablegw_produto.datahoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property excluido() As Integer
            Get
                Return CType(Me(Me.tablegw_produto.excluidoColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_produto.excluidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property codigo_operador() As Long
            Get
                Return CType(Me(Me.tablegw_produto.codigo_operadorColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.codigo_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nome_operador() As String
            Get
                Return CType(Me(Me.tablegw_produto.nome_operadorColumn),String)
            End Get
            Set
                Me(Me.tablegw_produto.nome_operadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tempo() As Long
            Get
                Return CType(Me(Me.tablegw_produto.tempoColumn),Long)
            End Get
            Set
                Me(Me.tablegw_produto.tempoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property montagem() As Integer
            Get
                Return CType(Me(Me.tablegw_produto.montagemColumn),Integer)
            End Get
            Set
                Me(Me.tablegw_produto.montagemColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
