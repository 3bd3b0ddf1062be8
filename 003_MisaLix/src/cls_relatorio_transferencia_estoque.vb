Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The stock transfer report: finished transfers (gw_estoque_transferencia) of the stores ticked,
''' in a period, seen from the outgoing or the receiving side, in purchase (0) or sale (1) units,
''' one line per product or summed per product.
''' </summary>
Public Class cls_relatorio_transferencia_estoque

    Public Property UtilitariosBarra As cls_utilitarios

    ''' <summary>
    ''' The side and unit columns of the table for one report variant.
    ''' </summary>
    Private Shared Function Colunas(ByVal saida As Boolean, ByVal unidade As Integer) As String()
        Dim u As String = IIf(unidade = 0, "compra", "venda")
        If saida Then Return New String() {"estoque_fator_" & u & "_anterior", "qtdinformada_fator_" & u, "estoque_fator_" & u & "_atual", "und_" & u}
        Return New String() {"estoque_entrada_" & u & "_anterior", "qtdinformada_fator_" & u, "estoque_entrada_" & u & "_atual", "und_" & u}
    End Function

    ''' <summary>
    ''' opcao is the variant's description ("Saidas ..." or "Entradas ..."); a transfer number or product
    ''' code above zero narrows the list to it.
    ''' </summary>
    Public Function CarregaListaTranferencia(ByVal separarEmpresas As Boolean, ByVal opcao As String, ByVal unidade As Integer, ByVal grdEmpresas As GridView,
                                             ByVal dataInicial As String, ByVal dataFinal As String, ByVal vNumeroTransferencia As Double, ByVal vCodigoProduto As Double,
                                             ByVal vTabelaAnterior As DataTable, ByVal agrupada As Boolean) As DataTable
        Try
            If Not IsNothing(UtilitariosBarra) Then UtilitariosBarra.BarraProgressoEditaValor(2, 1, "Carregando as transferências...")
            Dim saida As Boolean = Not opcao.StartsWith("Entrada", StringComparison.OrdinalIgnoreCase)
            Dim c() As String = Colunas(saida, unidade)
            Dim lado As String = IIf(saida, "saida", "entrada")
            Dim lojas As List(Of Object) = relatorio_estoque_listagem.LojasMarcadas(grdEmpresas)
            Dim soma As String = IIf(agrupada, "sum", "")
            Dim sql As String = "select fantasia_" & lado & " as loja, numero_transferencia, datahora, fantasia_saida, fantasia_entrada, setor_saida, setor_entrada, codigo_produto, descricao, grupo, subgrupo, " &
                                "preco_compra, fator_compra, preco_venda, " & soma & "(" & c(0) & ") as anterior, " & soma & "(" & c(1) & ") as qtd, " & soma & "(" & c(2) & ") as atual, " & c(3) & " as und, observacao " &
                                "from gw_estoque_transferencia where excluido=0 and finalizado=1 and data_base between @p0 and @p1 and (@p2=0 or numero_transferencia=@p2) and (@p3=0 or codigo_produto=@p3) " &
                                "and idloja_" & lado & " in (" & relatorio_estoque_listagem.ParametrosIn(4, lojas.Count) & ")" &
                                IIf(agrupada, " group by idloja_" & lado & ", codigo_produto", "") & " order by numero_transferencia, descricao"
            Dim valores As New List(Of Object) From {FormataDataMysql(dataInicial), FormataDataMysql(dataFinal), vNumeroTransferencia, vCodigoProduto}
            valores.AddRange(lojas)
            Dim dados As DataTable = ConsultaMysqlParametros(sql, valores.ToArray())

            Dim lista As New DataTable
            For Each nome As String In New String() {"Loja", "Nº Transferência", "Data Operação", "Empresa Saida", "Empresa Entrada", "Estoque Saida", "Estoque Entrada", "Código", "Descrição", "Grupo", "SubGrupo", "Und.", "Observação"}
                lista.Columns.Add(nome, GetType(String))
            Next
            For Each nome As String In New String() {"Preço Compra", "Fator", "V.Unitário", "Qtd. Est. Ant.", "Qtd. Transferida", "Qtd. Est. Atual", "Total"}
                lista.Columns.Add(nome, GetType(Decimal))
            Next
            For Each dr As DataRow In dados.Rows
                Dim unitario As Decimal = IIf(unidade = 0, dr("preco_compra"), dr("preco_venda"))
                lista.Rows.Add(dr("loja"), dr("numero_transferencia"), dr("datahora"), dr("fantasia_saida"), dr("fantasia_entrada"), dr("setor_saida"), dr("setor_entrada"),
                               dr("codigo_produto"), dr("descricao"), dr("grupo"), dr("subgrupo"), dr("und"), dr("observacao"),
                               dr("preco_compra"), dr("fator_compra"), unitario, dr("anterior"), dr("qtd"), dr("atual"), unitario * CDec(dr("qtd")))
            Next
            Return lista
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The items of one finished transfer for the report's sub-report, from one side and in one unit.
    ''' </summary>
    Public Function CarregaItensTransferenciaSaidaEntrada(ByVal vNumeroTransferencia As Double, ByVal saida As Boolean, ByVal unidade As Integer, ByVal vIdLoja As Double) As DataTable
        Try
            Dim c() As String = Colunas(saida, unidade)
            Return ConsultaMysqlParametros("select codigo_produto, descricao, " & c(3) & " as und, " & c(0) & " as anterior, " & c(1) & " as qtd, " & c(2) & " as atual, " &
                                           IIf(unidade = 0, "preco_compra", "preco_venda") & " as unitario from gw_estoque_transferencia where excluido=0 and finalizado=1 and idloja=@p0 and numero_transferencia=@p1 order by descricao", vIdLoja, vNumeroTransferencia)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the transfers of the period: one heading per transfer with its items below. With a
    ''' filtered or grouped grid, the grid itself is printed as shown.
    ''' </summary>
    Public Sub ImprimirRelatorioTransferencia(ByVal grdEmpresas As GridView, ByVal dataInicial As String, ByVal dataFinal As String, ByVal separarEmpresas As Boolean,
                                              ByVal filtrado As Boolean, ByVal grdTransferencias As GridView, ByVal opcao As String, ByVal unidade As Integer,
                                              ByVal saida As Boolean, ByVal titulo As String)
        Try
            If filtrado Then
                FormataImpressaoRelatorio(grdTransferencias.GridControl, titulo, "Período " & dataInicial & " à " & dataFinal, True, "", grdEmpresas)
                Exit Sub
            End If
            If Not IsNothing(UtilitariosBarra) Then UtilitariosBarra.BarraProgressoEditaValor(2, 1, "Gerando o relatório...")
            Dim lojas As List(Of Object) = relatorio_estoque_listagem.LojasMarcadas(grdEmpresas)
            Dim valores As New List(Of Object) From {FormataDataMysql(dataInicial), FormataDataMysql(dataFinal)}
            valores.AddRange(lojas)
            Dim cabecalhos As DataTable = ConsultaMysqlParametros("select numero_transferencia, idloja, datahora, data_base, observacao, nome_operador from gw_estoque_transferencia " &
                                                                  "where excluido=0 and finalizado=1 and data_base between @p0 and @p1 and idloja_" & IIf(saida, "saida", "entrada") &
                                                                  " in (" & relatorio_estoque_listagem.ParametrosIn(2, lojas.Count) & ") group by numero_transferencia order by numero_transferencia", valores.ToArray())
            If cabecalhos.Rows.Count = 0 Then Throw New Exception("Nenhuma transferência encontrada no período!")

            Dim relatorio As New relatorio_transferencia_estoque_cabecalho
            relatorio.subReportTransferenciaItens.ReportSource = New relatorio_estoque_listagem("", New String() {"codigo_produto", "descricao", "und", "anterior", "qtd", "atual", "unitario"},
                                                                                                New String() {"Código", "Descrição", "Und.", "Est. Anterior", "Qtd.", "Est. Atual", "V. Unit."})
            relatorio.DataSource = cabecalhos
            relatorio.Empresa.Value = NomeFantasia
            relatorio.TipoUnidade.Value = unidade
            relatorio.TipoSaida.Value = saida
            relatorio.NomeRelatorio.Value = titulo
            relatorio.Data.Value = "Período " & dataInicial & " à " & dataFinal
            relatorio.TotalTransferencias.Value = cabecalhos.Rows.Count
            relatorio.RequestParameters = False
            relatorio.txtVersao.Text = NomeVersaoGw
            relatorio.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
            relatorio.ShowRibbonPreviewDialog()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
