' Shows, for the current store, one row per attendant with summed totals of movement rows that are
' finalized, unsettled and not deleted, and next to it the grouped products of the focused
' attendant. Clicking an attendant row or moving with Up/Down reloads the product grid. Picking a
' product fills the labels that ExcluirProduto requires before it removes a quantity through
' cls_vendas and reloads both grids. F5 or a bar button moves the attendant's tables into a new
' grouping, closes the form and tells frm_vendas_balcao to load the sold products. On load, grid
' columns are created before any data is bound.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Public Class frm_gw_fast
    ''' <summary>
    ''' Created fresh for each product load or removal and set back to Nothing afterwards, both on
    ''' success and in the inner Catch, so no instance outlives one operation.
    ''' </summary>
    Dim vendas As cls_vendas

    ''' <summary>
    ''' Used by Escape, the exit bar button and the end of CarregarAtendenteSelecionado, so the form
    ''' is re-enabled before it closes whichever path leads here.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns any value into text with Convert.ToString and escapes it for a single-quoted MySQL
    ''' literal. Every store code, attendant code, card and grouping number put into this form's SQL
    ''' goes through it.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Private Sub CarregaValoresAtendente()

        Try

            ' Unbinding first means a query failure, caught below, leaves the grid empty instead
            ' of showing the previous figures.
            grdControlAtendentes.DataSource = Nothing

            Dim dt As DataTable
            Dim Resultado As DataTable

            dt = New DataTable

            Resultado = New DataTable

            ' These column names are the field names that CriaColunaAtendentes binds to, and
            ' CarregarAtendenteSelecionado and the product methods read "Código" and "Atendente"
            ' from the focused row, so all of them must change together.
            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Atendente", GetType(String))
            dt.Columns.Add("Subtotal", GetType(Double))
            dt.Columns.Add("Desconto", GetType(Double))
            dt.Columns.Add("Acrescimo", GetType(Double))
            dt.Columns.Add("Total", GetType(Double))
            dt.Columns.Add("Serviço", GetType(Double))

            ' Groups by codigo_atendente, so each attendant gets one row; for example, two
            ' qualifying rows with totals 10 and 15 become one row with total 25. The name is
            ' taken as is from the grouped rows.
            Resultado = RealizaConecaoMysqlDinamicaDataTable("select codigo_atendente,nome_atendente,sum(total) as total,sum(servico) as servico,sum(subtotal) as subtotal,sum(desconto) as desconto, sum(acrescimo) as acrescimo from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & TextoSql(Idloja) & "' group by codigo_atendente order by codigo_atendente asc", 1, 30, True)

            If Resultado.Rows.Count > 0 Then
                For i As Integer = 0 To Resultado.Rows.Count - 1
                    ' Values are read by name and placed in the table's own column order
                    ' (Subtotal, Desconto, Acrescimo, Total, Serviço), which differs from the
                    ' SELECT order.
                    dt.Rows.Add(Resultado.Rows(i).Item("codigo_atendente"), Resultado.Rows(i).Item("nome_atendente"), Resultado.Rows(i).Item("subtotal"), Resultado.Rows(i).Item("desconto"), Resultado.Rows(i).Item("acrescimo"), Resultado.Rows(i).Item("total"), Resultado.Rows(i).Item("servico"))
                Next
            End If

            grdControlAtendentes.DataSource = dt

            ' Keeps the grid's current font family but uses size 12. The footer is turned on so
            ' the Sum summaries set up in CriaColunaAtendentes show below the rows.
            Dim fnt As New Font(grdViewAtendentes.Appearance.Row.Font.Name, 12)

            With grdViewAtendentes
                .Appearance.HeaderPanel.Font = fnt
                .Appearance.Row.Font = fnt
                .Appearance.FooterPanel.Font = fnt
                .OptionsView.ShowGroupPanel = False
                .OptionsView.ShowFooter = True
                .BestFitColumns()
            End With

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Called once from Load, before any DataSource is set. The product columns bind to the field
    ''' names returned by CarregaProdutosAgrupadoFast (codigo_produto, descricao_produto, qtd,
    ''' unidade, total) and pass display captions separately. SelecionaProduto and ExcluirProduto
    ''' read those same field names from the focused row.
    ''' </summary>
    Private Sub CriaColunaAtendentes()

        Try

            'VENDEDORES
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, True, 0, True, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Subtotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Acrescimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewAtendentes, grdControlAtendentes, False, "Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewAtendentes.BestFitColumns()
            'PRODUTOS
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", FormatType.Numeric, False, True, "", False, True, True, False, "", False, True, 0, True, True, "Código", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao_produto", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Descrição", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd", FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Qtd", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "unidade", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Und", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "Total", DevExpress.Data.SummaryItemType.Sum)
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then disables the form while it collects every distinct table or card
    ''' the attendant has in qualifying rows. Each one that VerificaCartaoBloqueado answers with
    ''' "OK" is reopened and moved into a single new grouping. Entries with any other answer are
    ''' skipped without a message. Afterwards it sets ModuloVendaGeral, closes the form and has
    ''' frm_vendas_balcao load the products.
    ''' </summary>
    Private Sub CarregarAtendenteSelecionado()
        Try

            If grdViewAtendentes.RowCount > 0 Then
                Dim drow As DataRow = grdViewAtendentes.GetFocusedDataRow()

                If IsNothing(drow) Then
                    Exit Sub
                End If

                If MsgBox("Você deseja realmente carregar as vendas do(a) Atendente: " & drow("Atendente").ToString() & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                    Me.Enabled = False
                    Dim dt As DataTable
                    Dim Resultado As DataTable
                    dt = New DataTable
                    Resultado = New DataTable
                    ' The attendant code comes from the Double column "Código" turned into text,
                    ' so attendant 3 is matched as '3' against codigo_atendente.
                    Resultado = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & TextoSql(Idloja) & "' and codigo_atendente='" & TextoSql(drow("Código").ToString()) & "' group by mesa order by mesa asc", 1, 30, True)
                    dt.Columns.Add("cartao", GetType(String))

                    ' One grouping number is generated per load and shared by every accepted card
                    ' of this attendant.
                    Dim numero_agr As String = GeraNumeroAgrupamento()

                    Dim cartaobloqueado As String = ""
                    If Resultado.Rows.Count > 0 Then
                        For i As Integer = 0 To Resultado.Rows.Count - 1

                            cartaobloqueado = VerificaCartaoBloqueado(Resultado.Rows(i).Item("mesa"))
                            If cartaobloqueado = "OK" Then
                                ' Overwritten on each accepted entry, so after the loop it holds
                                ' the last accepted card in ascending order.
                                MesaCartaoInformadoTeclado = Resultado.Rows(i).Item("mesa")
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set fechada=0 where excluido=0 and baixa=0 and finalizado=1 and idloja='" & TextoSql(Idloja) & "' and mesa='" & TextoSql(Resultado.Rows(i).Item("mesa")) & "'", 1, 30, True)
                                ' Deleting any earlier grouping row for this card before inserting
                                ' means the card ends up in only this new grouping, with no
                                ' duplicate rows.
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where cartao='" & TextoSql(Resultado.Rows(i).Item("mesa")) & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & TextoSql(numero_agr) & "','" & TextoSql(Resultado.Rows(i).Item("mesa")) & "')", 1, 30, True)
                                dt.Rows.Add(Resultado.Rows(i).Item("mesa"))
                            End If
                        Next

                        ' The sale mode is chosen by precedence: a card module flag wins over
                        ' table flags, and DELIVERY is used only when neither is set.
                        If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                            ModuloVendaGeral = "CARTAO"
                        Else
                            If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                                ModuloVendaGeral = "MESA"
                            Else
                                ModuloVendaGeral = "DELIVERY"
                            End If
                        End If

                        Me.Enabled = True

                        ' The form closes before frm_vendas_balcao is asked to reload, so that
                        ' screen picks up the new grouping after this one has gone.
                        VoltaTela()
                        frm_vendas_balcao.CarregaProdutosVendidos()

                    Else
                        ' No qualifying tables for this attendant: the form still closes, but
                        ' frm_vendas_balcao is not reloaded.
                        Me.Enabled = True
                        VoltaTela()
                    End If

                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the product grid and both labels first, so a product picked for a previous attendant
    ''' can't pass ExcluirProduto's label check. It then binds whatever CarregaProdutosAgrupadoFast
    ''' returns for the focused attendant's code.
    ''' </summary>
    Public Sub CarregaProdutosVendedor()
        Try

            grdControlProdutos.DataSource = Nothing

            lblDescricao.Text = ""
            lblQtdVendida.Text = ""

            If grdViewAtendentes.RowCount > 0 Then
                Dim drow As DataRow = grdViewAtendentes.GetFocusedDataRow()

                If Not IsNothing(drow) Then
                    Try
                        vendas = New cls_vendas
                        vendas.CodigoVendedor = drow("Código").ToString()
                        grdControlProdutos.DataSource = vendas.CarregaProdutosAgrupadoFast
                        grdViewProdutos.BestFitColumns()
                        vendas = Nothing
                    Catch exic As Exception
                        vendas = Nothing
                        MsgBox(exic.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try
                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in this order, and each failure stops with a message: product selected,
    ''' numeric quantity, quantity above zero, reason filled in, user confirmation, quantity not
    ''' above the sold amount, then permission. For example, with 3 sold, entering 5 is rejected and
    ''' entering 2 goes on to the removal.
    ''' </summary>
    Public Sub ExcluirProduto()

        Try
            If grdViewAtendentes.RowCount > 0 And grdViewProdutos.RowCount > 0 Then
                Dim drow As DataRow = grdViewAtendentes.GetFocusedDataRow()
                Dim drowProd As DataRow = grdViewProdutos.GetFocusedDataRow()
                If Not IsNothing(drow) And Not IsNothing(drowProd) Then
                    Try
                        If lblDescricao.Text = "" Then
                            MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If
                        If Not IsNumeric(txtQtd.Text) Then
                            MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtQtd.Focus()
                            Exit Sub
                        End If

                        If CDbl(txtQtd.Text) <= 0 Then
                            MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtQtd.Focus()
                            Exit Sub
                        End If

                        If txtMotivo.Text = "" Then
                            MsgBox("Necessário informar o motivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtMotivo.Focus()
                            Exit Sub
                        End If

                        If MsgBox("Você confirma a exclusão deste produto?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                            Exit Sub
                        End If

                        Dim qtd As Double = CDbl(txtQtd.Text)
                        ' The limit comes from the focused product row, not from the label, so it
                        ' matches the row whose code is sent for removal.
                        Dim qtprod As Double = CDbl(drowProd("qtd").ToString())

                        If qtd > qtprod Then
                            MsgBox("Quantidade informada superior a quantidade do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtQtd.Focus()
                            Exit Sub
                        End If

                        autorizacaoSenha = False
                        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "excluir_produto_venda") = False Then
                            MsgBox("Nível de acesso insuficiente!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If

                        vendas = New cls_vendas
                        vendas.CodigoVendedor = drow("Código").ToString()
                        vendas.CodigoProduto = drowProd("codigo_produto").ToString()
                        vendas.QtdProduto = qtd
                        ' The reason is sent with accents removed and single quotes stripped.
                        vendas.ExcluiProdutoFast(Replace(RemoveAcentos(txtMotivo.Text), "'", ""))
                        vendas = Nothing

                        ' Totals are reloaded because the removal changes the attendant's sums.
                        ' The product reload that follows also clears the labels, so the next
                        ' removal needs a new product selection.
                        CarregaValoresAtendente()
                        CarregaProdutosVendedor()
                        txtQtd.Text = ""
                        txtMotivo.Text = ""

                        lblDescricao.Text = ""
                        lblQtdVendida.Text = ""

                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                        txtQtd.Focus()

                    Catch ex As Exception
                        vendas = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused product's description and sold quantity into the labels. A non-empty
    ''' description is what ExcluirProduto accepts as proof that a product was chosen.
    ''' </summary>
    Public Sub SelecionaProduto()

        Try


            If grdViewProdutos.RowCount > 0 Then
                Dim drow As DataRow = grdViewProdutos.GetFocusedDataRow()

                If Not IsNothing(drow) Then
                    lblDescricao.Text = drow("descricao_produto").ToString()
                    lblQtdVendida.Text = drow("qtd").ToString()
                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Columns must exist before CarregaValoresAtendente binds data. CarregaProdutosVendedor then
    ''' fills the product grid for whichever attendant row is focused after binding.
    ''' </summary>
    Private Sub frm_gw_fast_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Enabled = True
            CriaColunaAtendentes()
            CarregaValoresAtendente()
            CarregaProdutosVendedor()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_gw_fast_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While CarregarAtendenteSelecionado has the form disabled, F5 and Escape are ignored, so
        ' it can't start twice or close the form midway.
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            CarregarAtendenteSelecionado()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CarregarAtendenteSelecionado()
    End Sub

    Private Sub btnExcluirProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirProduto.ItemClick
        ExcluirProduto()
    End Sub

    Private Sub btnExcluirGrid_Click(sender As Object, e As EventArgs) Handles btnExcluirGrid.Click
        ExcluirProduto()
    End Sub

    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        ' Each keystroke is replaced by what SomenteNumeros returns. ExcluirProduto still runs its
        ' own IsNumeric and greater-than-zero checks.
        e.KeyChar = SomenteNumeros(e)
    End Sub


    Private Sub grdControlAtendentes_Click(sender As Object, e As EventArgs) Handles grdControlAtendentes.Click
        CarregaProdutosVendedor()
    End Sub

    Private Sub grdControlAtendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlAtendentes.KeyUp
        ' Handled on KeyUp, after the focused row has moved, so the reload uses the newly focused
        ' attendant.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosVendedor()
        End If
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        SelecionaProduto()
    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        ' Same as for attendants: the labels follow the product row that has focus after the arrow
        ' key.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecionaProduto()
        End If
    End Sub
End Class
