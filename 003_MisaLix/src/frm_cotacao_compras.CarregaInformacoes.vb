' Loads the purchase-quotation form's grids from the CotacaoCompra, SetorEstoque and
' SolicitacaoCompra objects and from gw_compras_cotacao_fornecedores.
' CarregaInformacoesFormCotacao opens the quotation focused in the pending grid. It fills the
' header, then loads the supplier grid and then the product grid. The product grid takes its
' dynamic price and observation columns from the supplier grid's rows. Each load first sets its
' inputs as properties on the shared model object, such as the store id, numero_cotacao and the
' complemento filter, and then calls a list method without arguments. Errors are logged through
' GravaErroGeral.
#Region "Imports..."
Imports ACBrNFeWrapper.Wrappers
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports MySql.Data.MySqlClient
Imports min.Model
Imports min.Controller
Imports min.TypeDB
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Classes.Informacoes.Identificacao
Imports NFe.Classes.Informacoes
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes.Informacoes.Cobranca
Imports NFe.Classes.Informacoes.Transporte
Imports NFe.Classes.Informacoes.Destinatario
Imports NFe.Utils
Imports NFe.Utils.Excecoes
Imports System.ComponentModel.DataAnnotations
Imports System.Windows.Forms
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraReports.UI.PivotGrid

#End Region

Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração de Erros ..."
#End Region
    ''' <summary>
    ''' Lists the products of the quotation focused in the pending-quotations grid. The product grid
    ''' is cleared first, so it stays empty when there are no rows or no focused row. A failure
    ''' inside the list call is shown in a message box and ends the method; any other failure is
    ''' logged through GravaErroGeral.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosCotacaoPendente()

        Try

            Dim vRow As DataRow
            Dim vNumeroCotacao As Double
            grdControlProdutosCotacaoPendente.DataSource = Nothing
            If grdViewCotacoesPendentes.RowCount > 0 Then
                vRow = grdViewCotacoesPendentes.GetFocusedDataRow
                If Not IsNothing(vRow) Then
                    ' The cell text is converted implicitly to Double, for example "125" gives
                    ' 125.
                    vNumeroCotacao = vRow("Nº da Cotação").ToString
                    Try
                        ' The list call takes no arguments, so the store and quotation number
                        ' reach it only through these CotacaoCompra properties and must be set
                        ' before it.
                        CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                        CotacaoCompra.numero_cotacao = vNumeroCotacao
                        grdControlProdutosCotacaoPendente.DataSource = CotacaoCompra.CarregaListaProdutosCotacoesPendentes
                        vAnalise = True

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                    vAnalise = True
                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub

        End Try

    End Sub


    ''' <summary>
    ''' Opens the focused pending quotation for editing. It fills the number and stock-sector
    ''' fields, loads suppliers and then products, and switches to the quotation tab. Nothing
    ''' happens when the pending grid has no rows.
    ''' </summary>
    Private Sub CarregaInformacoesFormCotacao()

        Try

            If grdViewCotacoesPendentes.RowCount > 0 Then
                ' Utilitario is created on first use and reused on later calls.
                If IsNothing(Utilitario) Then
                    Utilitario = New cls_utilitarios
                Else

                End If
                Utilitario.BarraProgressoInicializa(Me)
                Dim vRow As DataRow
                Dim vNumeroCotacao As Double
                Dim vDescricaoEstoque As String

                vRow = grdViewCotacoesPendentes.GetFocusedDataRow

                If Not IsNothing(vRow) Then

                    vNumeroCotacao = vRow("Nº da Cotação").ToString
                    txtNumeroCotacao.Text = vNumeroCotacao
                    ' A blank stock sector falls back to "ESTOQUE CENTRAL", so both branches look
                    ' up the sector by description. The code box is read from SetorEstoque only
                    ' after that lookup.
                    If Not vRow("Setor de Estoque").ToString = "" Then

                        vDescricaoEstoque = vRow("Setor de Estoque").ToString
                        txtDescricaoEstoque.Text = vDescricaoEstoque
                        SetorEstoque.idLojaCadastro = mdllicenca.Idloja
                        SetorEstoque.CarregaSetorEstoqueDescricao(vDescricaoEstoque)
                        txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque

                    Else
                        vDescricaoEstoque = "ESTOQUE CENTRAL"
                        txtDescricaoEstoque.Text = vDescricaoEstoque
                        SetorEstoque.idLojaCadastro = mdllicenca.Idloja
                        SetorEstoque.CarregaSetorEstoqueDescricao(vDescricaoEstoque)
                        txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque
                    End If

                    ' Suppliers must load before products. The product grid creates one price
                    ' column and one observation column per row of the supplier grid, so reversing
                    ' the order would build columns from whatever that grid held before. The
                    ' supplier load can also generate the quotation number that the product load
                    ' reads. Both calls pass PrePedido False, which selects open rows (excluido =
                    ' 0, finalizado = 0).
                    Utilitario.BarraProgressoEditaValor(2, 1, "Carregando produtos aguarde...")
                    CarregaInformacoesGrdCotacaoFornecedor(False)

                    Utilitario.BarraProgressoEditaValor(2, 2, "Carregando produtos aguarde...")
                    CarregaInformacoesGrdProdutosCotacao(False)

                    tabControlCotacao.SelectedTabPage = aba_Cotacao
                    txtDescricaoEstoque.Enabled = False
                    txtCodigoProdutoFornecedor.Select()

                    vAnalise = True


                End If
                ' The bar is closed outside the focused-row check, so it also closes when no row
                ' is focused.
                Utilitario.BarraProgressoFecha()
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Builds the product-by-supplier price matrix for the quotation in txtNumeroCotacao. The table
    ''' has 13 fixed columns, then one price column per supplier, then one "Obs.(supplier)" column
    ''' per supplier, so N suppliers give 13 + 2N columns. PrePedido and PedidoFinalizado choose
    ''' which quotation rows are read. The table is bound, filled with prices from
    ''' gw_compras_cotacao_fornecedores, and bound again.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosCotacao(ByVal PrePedido As Boolean, Optional PedidoFinalizado As Boolean = False)
        Try

            Dim vCount As Integer

            Dim vComplementoSelect As String
            ' Grid columns are cleared and rebuilt on every call because the set of supplier
            ' columns changes from one quotation to the next.
            grdViewProdutosCotacao.Columns.Clear()
            Dim vWhere As String
            CriaEstruturaProdutosCotacao()


            Dim DataProdutos As New DataTable


            ' The fixed columns take indices 0 to 12, and the fill loops below start at 13, so
            ' adding or removing one here shifts every supplier column.
            DataProdutos.Columns.Add("Id", GetType(Double))
            DataProdutos.Columns.Add("Check")
            DataProdutos.Columns.Add("Código", GetType(Double))
            DataProdutos.Columns.Add("Descrição", GetType(String))
            DataProdutos.Columns.Add("Ult. Preço", GetType(Double))
            DataProdutos.Columns.Add("Ult. Fornecedor", GetType(String))
            DataProdutos.Columns.Add("Est. Atual", GetType(Double))
            DataProdutos.Columns.Add("Qtd. Miníma", GetType(Double))
            DataProdutos.Columns.Add("Qtd. Compra", GetType(Double))
            DataProdutos.Columns.Add("Und. Compra", GetType(String))
            DataProdutos.Columns.Add("Obs.", GetType(String))
            DataProdutos.Columns.Add("Vencedor", GetType(String))
            DataProdutos.Columns.Add("VencedorMontante", GetType(String))

            ' This one editor lists an empty entry plus each supplier column name. It is shared by
            ' Vencedor and VencedorMontante, so a winner is picked by the same name its price
            ' column carries.
            Dim theEditVencedor As New RepositoryItemComboBox()
            theEditVencedor.Items.Add("")
            Dim nomesFornecedores As New List(Of String)
            For vCount = 0 To grdViewCotacaoFornecedores.RowCount - 1
                If Not IsNothing(Utilitario) Then

                End If
                ' Price columns are named after each supplier's Fantasia. Suppliers sharing a trade
                ' name take their code after it, so that each has its own column.
                Dim nomeFornecedor As String = Convert.ToString(grdViewCotacaoFornecedores.GetRowCellValue(vCount, "Fantasia"))
                ' With two suppliers both named "ALFA" with codes 10 and 20, the columns become
                ' "ALFA (10)" and "ALFA (20)". A name that appears only once is left as it is.
                For vOutro As Integer = 0 To grdViewCotacaoFornecedores.RowCount - 1
                    If vOutro <> vCount AndAlso Convert.ToString(grdViewCotacaoFornecedores.GetRowCellValue(vOutro, "Fantasia")) = nomeFornecedor Then nomeFornecedor &= " (" & grdViewCotacaoFornecedores.GetRowCellValue(vCount, "Código") & ")" : Exit For
                Next
                nomesFornecedores.Add(nomeFornecedor)
                DataProdutos.Columns.Add(nomeFornecedor, GetType(Double))

                ' Price columns are Double, formatted with "{0:c2}", and created with the
                ' supplier's Código. The fill loops later read a price column's Tag as
                ' codigo_fornecedor.
                CriaColunaGridGeral(grdViewProdutosCotacao, _
                                  grdControlProdutosCotacao, _
                                  False, _
                                  nomeFornecedor, _
                                  DevExpress.Utils.FormatType.Custom, _
                                  True, False, "{0:c2}", False, True, True, False, "", False, grdViewCotacaoFornecedores.GetRowCellValue(vCount, "Código"), True, _
                                  False, True, False, True, True, False, False, False, False, True, True, True, True, _
                                  DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                theEditVencedor.Items.Add(nomeFornecedor)
            Next

            ' DisableTextEditor limits the combo to its listed names, so no free text can be typed
            ' as a winner.
            theEditVencedor.TextEditStyle = TextEditStyles.DisableTextEditor
            CriaColunaGridGeral(grdViewProdutosCotacao, _
                               grdControlProdutosCotacao, _
                               False, _
                               "Vencedor", _
                               DevExpress.Utils.FormatType.None, _
                               True, False, "", False, True, True, False, "", False, 0, True, _
                               False, False, False, True, True, False, False, False, False, True, True, True, True, _
                               DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            grdViewProdutosCotacao.Columns("Vencedor").ColumnEdit = theEditVencedor

            CriaColunaGridGeral(grdViewProdutosCotacao, _
                              grdControlProdutosCotacao, _
                              False, _
                              "VencedorMontante", _
                              DevExpress.Utils.FormatType.None, _
                              True, False, "", False, False, True, False, "", False, 0, True, False, _
                              False, False, True, True, False, False, False, False, True, True, True, True, _
                              DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewProdutosCotacao.Columns("VencedorMontante").ColumnEdit = theEditVencedor
            For vCount = 0 To grdViewCotacaoFornecedores.RowCount - 1
                If Not IsNothing(Utilitario) Then
                End If
                ' Observation columns reuse the names from the first loop, so entry vCount lines
                ' up with supplier row vCount and with that supplier's price column.
                DataProdutos.Columns.Add("Obs.(" & nomesFornecedores(vCount) & ")", GetType(String))
                CriaColunaGridGeral(grdViewProdutosCotacao, _
                                  grdControlProdutosCotacao, _
                                  False, _
                                  "Obs.(" & nomesFornecedores(vCount) & ")", _
                                  DevExpress.Utils.FormatType.None, _
                                  False, False, "{0:c2}", False, True, True, False, "", False, grdViewCotacaoFornecedores.GetRowCellValue(vCount, "Código"), True, _
                                  False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                  DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Next
            ' PrePedido with PedidoFinalizado reads finished, authorised rows, and PrePedido alone
            ' reads finished rows not yet authorised. PedidoFinalizado alone reads excluded,
            ' finished, authorised rows. Neither reads rows with excluido, finalizado and
            ' autorizado all 0.
            If PrePedido Then
                If PedidoFinalizado Then
                    vWhere = " excluido = 0 AND finalizado = 1 AND autorizado = 1"
                Else
                    vWhere = " excluido = 0 AND finalizado = 1 AND autorizado = 0"
                End If

            Else
                If PedidoFinalizado Then
                    vWhere = " excluido = 1 AND finalizado = 1 AND autorizado = 1"
                Else
                    vWhere = " excluido = 0 AND finalizado = 0 AND autorizado = 0"
                End If
            End If

            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            ' A non-numeric quotation box sends 0 as the quotation number.
            CotacaoCompra.numero_cotacao = IIf(Not IsNumeric(txtNumeroCotacao.Text), 0, txtNumeroCotacao.Text)
            CotacaoCompra.complemento = vWhere
            grdControlProdutosCotacao.DataSource = CotacaoCompra.CarregaListaProdutosCotacao(DataProdutos)
            Dim Forms As New DataTable
            ' All supplier price rows of this store and quotation are read in one query. The loops
            ' then find rows in memory with DataTable.Select instead of querying per cell. Both
            ' values pass through MySqlHelper.EscapeString before going into the SQL text.
            Forms = RealizaConecaoMysqlDataTable("select unitario,obs_produto,codigo_fornecedor,codigo_produto,observacao_fornecedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & MySqlHelper.EscapeString(mdllicenca.Idloja & "") & "' and numero_cotacao='" & MySqlHelper.EscapeString(txtNumeroCotacao.Text & "") & "'")
            Dim vDatarows As DataRow()
            Dim rowsAdd As Integer
            Dim rowsMax As Integer
            ' Price pass: with 13 + 2N columns, vFor runs from 13 to 12 + N, one price column per
            ' supplier. The matching grid column is vFor - 2 because the grid puts Vencedor and
            ' VencedorMontante after the price columns, while the table has them before. For N =
            ' 3, table columns 13 to 15 map to grid columns 11 to 13, so the grid is expected to
            ' have 11 columns ahead of its first price column.
            For vFor As Integer = 13 To DataProdutos.Columns.Count - 1 - grdViewCotacaoFornecedores.RowCount

                If Not IsNothing(Utilitario) Then
                End If
                ' vProd indexes both DataProdutos.Rows and the grid rows, so each table row is
                ' matched to the grid row at the same position.
                For vProd As Integer = 0 To DataProdutos.Rows.Count - 1
                    ' The filter joins the column Tag with the product's Código, for example
                    ' "codigo_fornecedor=10 and codigo_produto=345". The first matching row
                    ' supplies the price.
                    vDatarows = Forms.Select("codigo_fornecedor=" & grdViewProdutosCotacao.Columns(vFor - 2).Tag & " and codigo_produto=" & grdViewProdutosCotacao.GetRowCellValue(vProd, grdViewProdutosCotacao.Columns("Código")))
                    If vDatarows.Length > 0 Then
                        ' Obs. is written on every price pass. After the loop it holds the
                        ' obs_produto of the last price column processed, or an empty string if
                        ' that supplier had no row for the product.
                        DataProdutos.Rows(vProd).SetField(Of Object)(vFor, vDatarows(0).Item("unitario"))
                        DataProdutos.Rows(vProd).SetField(Of Object)("Obs.", vDatarows(0).Item("obs_produto"))
                    Else
                        ' A product that a supplier did not price shows 0 in that supplier's
                        ' column.
                        DataProdutos.Rows(vProd).SetField(Of Integer)(vFor, 0)
                        DataProdutos.Rows(vProd).SetField(Of String)("Obs.", "")
                    End If

                Next
            Next
            ' Observation pass: rowsMax = (13 + 2N) - N = 13 + N, the first "Obs.(supplier)"
            ' column, and vFor runs to the last column. Subtracting N + 2 reaches the same
            ' supplier's grid price column, whose Tag gives the code. For N = 3, table columns 16
            ' to 18 map to grid columns 11 to 13.
            rowsMax = DataProdutos.Columns.Count - grdViewCotacaoFornecedores.RowCount
            For vFor As Integer = rowsMax To DataProdutos.Columns.Count - 1

                If Not IsNothing(Utilitario) Then

                End If
                For vProd As Integer = 0 To DataProdutos.Rows.Count - 1

                    vDatarows = Forms.Select("codigo_fornecedor=" & grdViewProdutosCotacao.Columns(vFor - grdViewCotacaoFornecedores.RowCount - 2).Tag & " and codigo_produto=" & grdViewProdutosCotacao.GetRowCellValue(vProd, grdViewProdutosCotacao.Columns("Código")))
                    If vDatarows.Length > 0 Then
                        DataProdutos.Rows(vProd).SetField(Of Object)(vFor, vDatarows(0).Item("observacao_fornecedor"))
                    Else
                        ' A supplier with no row for the product gets an empty observation.
                        DataProdutos.Rows(vProd).SetField(Of String)(vFor, "")
                    End If

                Next

            Next


            ' Binding DataProdutos again makes the grid show the values written by both passes.
            grdControlProdutosCotacao.DataSource = DataProdutos
            vAnalise = True
            grdViewProdutosCotacao.OptionsView.RowAutoHeight = True
            grdViewProdutosCotacao.OptionsView.ColumnAutoWidth = False
            grdViewProdutosCotacao.OptionsView.ShowAutoFilterRow = True
            grdViewProdutosCotacao.OptionsView.ShowFooter = True
            grdViewProdutosCotacao.BestFitColumns()
            grdViewProdutosCotacao.Columns("Obs.").Width = 120
            ' From index 11 on, which covers the supplier, winner and observation columns, each
            ' column is set to width 70. The last one, the final supplier observation column, gets
            ' 170.
            For vRow As Integer = 11 To grdViewProdutosCotacao.Columns.Count - 1
                If Not IsNothing(Utilitario) Then
                Else


                End If
                If vRow < grdViewProdutosCotacao.Columns.Count - 1 Then
                    grdViewProdutosCotacao.Columns(vRow).Width = 70

                Else
                    grdViewProdutosCotacao.Columns(vRow).Width = 170
                End If
            Next


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub

        End Try

    End Sub


    Private Sub combo_EditValueChanged(Sender As Object, e As System.EventArgs)

        Try

            Dim combo As ComboBoxEdit = New ComboBoxEdit()
            Dim value = New Object()

            If value <> Nothing Then
                MsgBox(value.ToString())
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub

        End Try

    End Sub


    ''' <summary>
    ''' Fills the supplier grid for the quotation in txtNumeroCotacao with one row per supplier that
    ''' FornecedorExiste accepts. Each row shows the minimum order value, the quotation total and
    ''' the difference between them. The method also sets the state of the FinalizaPedidoAvulso
    ''' group and button from the number of rows.
    ''' </summary>
    Public Sub CarregaInformacoesGrdCotacaoFornecedor(ByVal PrePedido As Boolean, Optional PedidoFinalizado As Boolean = False)
        Try
            Dim vWhere As String
            grdControlCotacaoFornecedores.DataSource = Nothing

            Dim DadosFornecedoresCotacao As New DataTable
            Dim DadosFornecedoresCotacaoTemp As New DataTable
            Dim dshTable As New DataTable
            dshTable.Columns.Add("Id", GetType(Double))
            dshTable.Columns.Add("Código", GetType(Double))
            dshTable.Columns.Add("Fantasia", GetType(String))
            dshTable.Columns.Add("Valor Mínimo", GetType(Double))
            dshTable.Columns.Add("Total", GetType(Double))
            dshTable.Columns.Add("Diferença", GetType(Double))
            dshTable.Columns.Add("Forma Pagamento", GetType(String))
            dshTable.Columns.Add("Previsão de Entrega", GetType(Date))
            dshTable.Columns.Add("Razão", GetType(String))
            dshTable.Columns.Add("Telefone", GetType(String))
            Dim vValor As Double
            ' Unlike the product filter, PrePedido here ignores PedidoFinalizado and does not test
            ' autorizado.
            If PrePedido Then
                vWhere = " excluido = 0 AND finalizado = 1"
            Else
                If PedidoFinalizado Then
                    vWhere = " excluido = 1 AND finalizado = 1"
                Else
                    vWhere = " excluido = 0 AND finalizado = 0"
                End If

            End If

            ' A blank or non-numeric box gets a new number from GeraNumeroCotacaoCompra. The
            ' number stays in the box, and the later product load reads it from there.
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                txtNumeroCotacao.Text = CotacaoCompra.GeraNumeroCotacaoCompra
            End If
            CotacaoCompra.fornecedores.idloja = mdllicenca.Idloja
            CotacaoCompra.complemento = vWhere
            CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text

            DadosFornecedoresCotacao = CotacaoCompra.CarregaListaFornecedoresCotacao

            If DadosFornecedoresCotacao.Rows.Count > 0 Then
                For vCount As Integer = 0 To DadosFornecedoresCotacao.Rows.Count - 1

                    ' Suppliers that FornecedorExiste rejects are left out of the grid, so the
                    ' product grid creates no columns for them.
                    If fornecedores.FornecedorExiste(DadosFornecedoresCotacao.Rows(vCount).Item("codigo_fornecedor"), DadosFornecedoresCotacao.Rows(vCount).Item("fantasia")) Then
                        ' The quotation number, supplier code and minimum are set on CotacaoCompra
                        ' before CalculaTotaisFornecedores runs for that supplier.
                        CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                        CotacaoCompra.fornecedores.codigo_fornecedor = DadosFornecedoresCotacao.Rows(vCount).Item("codigo_fornecedor")
                        CotacaoCompra.fornecedores.valor_minimo = DadosFornecedoresCotacao.Rows(vCount).Item("valor_minimo")

                        ' When CalculaTotaisFornecedores returns True, fornecedores.total is used;
                        ' otherwise the Total from the list is used. Diferença is total minus
                        ' valor_minimo. For example, a total of 1500 with a minimum of 1000 gives
                        ' 500, and a total of 800 gives -200.
                        If CotacaoCompra.CalculaTotaisFornecedores Then
                            vValor = CotacaoCompra.fornecedores.total - CDbl(DadosFornecedoresCotacao.Rows(vCount).Item("valor_minimo"))

                            dshTable.Rows.Add(DadosFornecedoresCotacao.Rows(vCount).Item("id"), DadosFornecedoresCotacao.Rows(vCount).Item("codigo_fornecedor"), _
                                        DadosFornecedoresCotacao.Rows(vCount).Item("Fantasia"), DadosFornecedoresCotacao.Rows(vCount).Item("valor_minimo"), FormataMoedaBrasil2CasasDecimais(CotacaoCompra.fornecedores.total), _
                                       FormataMoedaBrasil3CasasDecimais(vValor), DadosFornecedoresCotacao.Rows(vCount).Item("forma_pagamento"), DadosFornecedoresCotacao.Rows(vCount).Item("previsao"), DadosFornecedoresCotacao.Rows(vCount).Item("razao"), DadosFornecedoresCotacao.Rows(vCount).Item("telefone"))

                        Else
                            vValor = CDbl(DadosFornecedoresCotacao.Rows(vCount).Item("Total")) - CDbl(DadosFornecedoresCotacao.Rows(vCount).Item("valor_minimo"))
                            dshTable.Rows.Add(DadosFornecedoresCotacao.Rows(vCount).Item("id"), DadosFornecedoresCotacao.Rows(vCount).Item("codigo_fornecedor"), _
                                       DadosFornecedoresCotacao.Rows(vCount).Item("Fantasia"), DadosFornecedoresCotacao.Rows(vCount).Item("valor_minimo"), FormataMoedaBrasil2CasasDecimais(DadosFornecedoresCotacao.Rows(vCount).Item("Total")), _
                                       FormataMoedaBrasil3CasasDecimais(vValor), DadosFornecedoresCotacao.Rows(vCount).Item("forma_pagamento"), DadosFornecedoresCotacao.Rows(vCount).Item("previsao"), DadosFornecedoresCotacao.Rows(vCount).Item("razao"), DadosFornecedoresCotacao.Rows(vCount).Item("telefone"))

                        End If
                    End If

                Next

            End If
            grdControlCotacaoFornecedores.DataSource = dshTable
            grdViewCotacaoFornecedores.BestFitColumns()
            ' More than one supplier hides and disables the FinalizaPedidoAvulso group and its
            ' button. Exactly one supplier shows and enables them unless PedidoFinalizado is True.
            ' With no suppliers, or one supplier on a finalised order, they keep their previous
            ' state.
            If grdViewCotacaoFornecedores.RowCount > 1 Then
                rpGroupFinalizaPedidoAvulso.Visible = False
                rpGroupFinalizaPedidoAvulso.Enabled = False
                btnFinalizarPedidoAvulso.Enabled = False
            ElseIf grdViewCotacaoFornecedores.RowCount = 1 Then
                If Not PedidoFinalizado Then
                    rpGroupFinalizaPedidoAvulso.Visible = True
                    rpGroupFinalizaPedidoAvulso.Enabled = True
                    btnFinalizarPedidoAvulso.Enabled = True
                End If
            End If
            DadosFornecedoresCotacao = Nothing
            dshTable = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Lists finished purchase requests for the current store in the pending-requests grid. A
    ''' failure of the list call is shown in a message box and ends the method; other failures are
    ''' logged through GravaErroGeral.
    ''' </summary>
    Private Sub CarregaInformacoesGrdSolicitacoesPendentes()


        Try
            grdControlSolicitacoesPendentes.DataSource = Nothing
            Try

                SolicitacaoCompra.idloja = mdllicenca.Idloja
                grdControlSolicitacoesPendentes.DataSource = SolicitacaoCompra.CarregaListaSolicitacoesFinalizadas

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' A width of 1 keeps the Check column in the grid while making it almost invisible.
            grdViewSolicitacoesPendentes.Columns("Check").Width = 1

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub

        End Try

    End Sub


End Class
