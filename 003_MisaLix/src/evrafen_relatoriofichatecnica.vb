Partial Public Class evrafen_relatoriofichatecnica

    Public Delegate Sub gw_estoque_fichatecnicaRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_estoque_fichatecnicaRowChangeEvent)

    Public Delegate Sub gw_produtoRowChangeEventHandler(ByVal sender As Object, ByVal e As gw_produtoRowChangeEvent)

    Partial Public Class gw_estoque_fichatecnicaDataTable

        Public Event gw_estoque_fichatecnicaRowChanging As gw_estoque_fichatecnicaRowChangeEventHandler

        Public Sub New()
            Me.TableName = "gw_estoque_fichatecnica"
            Me.InitClass()
        End Sub

        Friend ReadOnly Property idColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        Friend ReadOnly Property idlojaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnidloja
            End Get
        End Property
        Friend ReadOnly Property numero_caixaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_caixa
            End Get
        End Property
        Friend ReadOnly Property codigo_operadorColumn As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_operador
            End Get
        End Property
        Friend ReadOnly Property nome_operadorColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_operador
            End Get
        End Property
        Friend ReadOnly Property excluidoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnexcluido
            End Get
        End Property
        Friend ReadOnly Property datahoraColumn As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora
            End Get
        End Property
        Friend ReadOnly Property codigo_produtomasterColumn As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_produtomaster
            End Get
        End Property
        Friend ReadOnly Property descricao_produtomasterColumn As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao_produtomaster
            End Get
        End Property
        Friend ReadOnly Property grupo_masterColumn As Global.System.Data.DataColumn
            Get
                Return Me.columngrupo_master
            End Get
        End Property
        Friend ReadOnly Property subgrupo_masterColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnsubgrupo_master
            End Get
        End Property
        Friend ReadOnly Property und_masterColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnund_master
            End Get
        End Property
        Friend ReadOnly Property codigo_insumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_insumo
            End Get
        End Property
        Friend ReadOnly Property descricao_insumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao_insumo
            End Get
        End Property
        Friend ReadOnly Property grupo_insumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columngrupo_insumo
            End Get
        End Property
        Friend ReadOnly Property subgrupo_insumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnsubgrupo_insumo
            End Get
        End Property
        Friend ReadOnly Property und_insumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnund_insumo
            End Get
        End Property
        Friend ReadOnly Property preco_compraColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnpreco_compra
            End Get
        End Property
        Friend ReadOnly Property qtdColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnqtd
            End Get
        End Property
        Friend ReadOnly Property valor_custoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor_custo
            End Get
        End Property
        Friend ReadOnly Property valor_brutoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor_bruto
            End Get
        End Property
        Friend ReadOnly Property fatorColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnfator
            End Get
        End Property
        Friend ReadOnly Property und_vendainsumoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnund_vendainsumo
            End Get
        End Property
        Friend ReadOnly Property rendimento_brutoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnrendimento_bruto
            End Get
        End Property
        Friend ReadOnly Property opcao_perdaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnopcao_perda
            End Get
        End Property
        Friend ReadOnly Property valor_perdaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor_perda
            End Get
        End Property
        Friend ReadOnly Property rendimento_liquidoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnrendimento_liquido
            End Get
        End Property
    End Class

    Partial Public Class gw_produtoDataTable

        Public Sub New()
            Me.TableName = "gw_produto"
            Me.InitClass()
        End Sub

        Friend ReadOnly Property alicotaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnalicota
            End Get
        End Property
        Friend ReadOnly Property codigoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo
            End Get
        End Property
        Friend ReadOnly Property codigo_operadorColumn As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo_operador
            End Get
        End Property
        Friend ReadOnly Property datahoraColumn As Global.System.Data.DataColumn
            Get
                Return Me.columndatahora
            End Get
        End Property
        Friend ReadOnly Property descricaoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columndescricao
            End Get
        End Property
        Friend ReadOnly Property excluidoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnexcluido
            End Get
        End Property
        Friend ReadOnly Property grupoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columngrupo
            End Get
        End Property
        Friend ReadOnly Property idColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        Friend ReadOnly Property idlojaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnidloja
            End Get
        End Property
        Friend ReadOnly Property impressaoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnimpressao
            End Get
        End Property
        Friend ReadOnly Property montagemColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnmontagem
            End Get
        End Property
        Friend ReadOnly Property nome_operadorColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_operador
            End Get
        End Property
        Friend ReadOnly Property numero_caixaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnnumero_caixa
            End Get
        End Property
        Friend ReadOnly Property subgrupoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnsubgrupo
            End Get
        End Property
        Friend ReadOnly Property tempoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columntempo
            End Get
        End Property
        Friend ReadOnly Property tributoColumn As Global.System.Data.DataColumn
            Get
                Return Me.columntributo
            End Get
        End Property
        Friend ReadOnly Property und_vendaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnund_venda
            End Get
        End Property
        Friend ReadOnly Property valor_vendaColumn As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor_venda
            End Get
        End Property
    End Class

    Public Class gw_estoque_fichatecnicaRowChangeEvent
        Inherits Global.System.EventArgs
        Public ReadOnly Row As gw_estoque_fichatecnicaRow
        Public ReadOnly Action As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As gw_estoque_fichatecnicaRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class gw_produtoRowChangeEvent
        Inherits Global.System.EventArgs
        Public ReadOnly Row As gw_produtoRow
        Public ReadOnly Action As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As gw_produtoRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

End Class

Namespace evrafen_relatoriofichatecnicaTableAdapters

    Partial Public Class gw_produtoTableAdapter

        Private Sub InitAdapter()
            Me._adapter = New Global.MySql.Data.MySqlClient.MySqlDataAdapter()
            Dim tableMapping As New Global.System.Data.Common.DataTableMapping("Table", "gw_produto")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

    End Class

End Namespace
