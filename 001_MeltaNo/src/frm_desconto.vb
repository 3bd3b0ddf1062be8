' Applies a discount or a surcharge to every item of the open sale. The amount is either typed by
' hand as a percentage or as a fixed amount, or taken from one of the store's registered discounts
' listed in the grid. On load, the form fills the grid, sums the order from the table that matches
' ModuloVendaGeral, and shows that sum in the total labels. Each later edit of txtvalor recomputes
' those labels through CalculaDescontoManual. Saving runs GravaDescontoAcrescimo, which spreads
' the amount over the item rows, writes each row back, and then closes through VoltaTela.
' VoltaTela refreshes the screen named in FormDescontoChamada.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Public Class frm_desconto
    ''' <summary>
    ''' Reloads the calling screen's views before closing, so they show the totals just written. The
    ''' caller is identified by the shared FormDescontoChamada text. Any other value closes the form
    ''' without refreshing anything.
    ''' </summary>
    Private Sub VoltaTela()
        Try
            Dim formchamada As String = FormDescontoChamada

            ' From the receipt screen, the counter sale item list is reloaded as well, not only
            ' the receipt's own amount and payment list.
            If formchamada = "TELA RECEBIMENTO" Then
                frm_vendas_recebimento.CarregaValorBaixa()
                frm_vendas_recebimento.CarregaFormaLancadas()
                frm_vendas_balcao.CarregaProdutosVendidos()
            ElseIf formchamada = "TELA VENDAS BALCAO" Then
                frm_vendas_balcao.CarregaProdutosVendidos()
            End If
            ' Re-enabling here matters when the call comes from GravaDescontoAcrescimo, which
            ' disables the form while it writes.
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        VoltaTela()
    End Sub
    ''' <summary>
    ''' The form is disabled while a save runs, so these shortcuts are ignored then and a second F5
    ''' cannot start another save.
    ''' </summary>
    Private Sub frm_desconto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim verificando As Boolean = Me.Enabled
        If verificando = False Then Exit Sub

        If e.KeyCode = System.Windows.Forms.Keys.F5 Then GravaDescontoAcrescimo()
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then VoltaTela()

    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so that a value can sit between single quotes in the
    ''' MySQL text built below. For example, copo d'agua becomes copo d''agua. Convert.ToString
    ''' turns Nothing into an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Rebuilds the grid of registered discounts for the current store. The column field names must
    ''' match the DataTable columns added further down. GravaDescontoAcrescimo later reads the
    ''' focused row's id and Descrição by these same names.
    ''' </summary>
    Private Sub CarregaDescontosCadastrados()
        Try

            Dim meuid As Integer = GeraNumeroRandow()
            ''********************
            Dim gc As DevExpress.XtraGrid.GridControl = GridControl1
            Dim gv As DevExpress.XtraGrid.Views.Base.ColumnView = gc.MainView

            ' Columns are cleared first, so reloading the list does not add a second set of
            ' columns.
            gv.Columns.Clear()
            Dim gc1 As DevExpress.XtraGrid.Columns.GridColumn

            ' The id column is kept but hidden, with zero width. It carries the key of the
            ' gw_caddesconto record that the save step looks up.
            gc1 = gv.Columns.AddField("id")
            ' VisibleIndex takes the current column count of GridView1, so each added column goes
            ' after the ones already there.
            gc1.VisibleIndex = GridView1.Columns.Count
            gc1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gc1.OptionsColumn.AllowEdit = False
            gc1.OptionsFilter.AllowFilter = False
            gc1.Width = 0
            gc1.Visible = False
            gc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            gc1.OptionsColumn.AllowMove = False

            ' The memo editors, together with RowAutoHeight further down, let long descriptions
            ' and types wrap onto several lines instead of being cut.
            Dim repositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            Dim repositoryItemMemoEditvenda = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            gc1 = gv.Columns.AddField("Descrição")
            gc1.VisibleIndex = GridView1.Columns.Count
            gc1.DisplayFormat.FormatType.ToString()
            gc1.OptionsColumn.AllowEdit = False
            gc1.OptionsFilter.AllowFilter = False
            gc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            gc1.OptionsColumn.AllowMove = False
            gc1.ColumnEdit = repositoryItemMemoEdit1


            gc1 = gv.Columns.AddField("Tipo")
            gc1.VisibleIndex = GridView1.Columns.Count
            gc1.DisplayFormat.FormatType.ToString()
            gc1.OptionsColumn.AllowEdit = False
            gc1.OptionsFilter.AllowFilter = False
            gc1.ColumnEdit = repositoryItemMemoEditvenda
            gc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            gc1.OptionsColumn.AllowMove = False


            Dim dt As New DataTable

            dt.Columns.Add("id", GetType(System.Double))
            dt.Columns.Add("Descrição", GetType(System.String))
            dt.Columns.Add("Tipo", GetType(System.String))

            Dim dadosconsulta As New DataTable
            ' Lists only rows not flagged as excluded that belong to Idloja, sorted by
            ' description. An empty result leaves the grid empty, and the save step then has no
            ' registered option to fall back on.
            dadosconsulta = RealizaConecaoMysqlDinamicaDataTable("select id,descricao,tipo_desconto from gw_caddesconto where excluido=0 and idloja='" & Idloja & "' order by descricao asc", 1, 30, True)
            If dadosconsulta.Rows.Count > 0 Then
                For est = 0 To dadosconsulta.Rows.Count - 1
                    dt.Rows.Add(dadosconsulta.Rows(est)("id"), dadosconsulta.Rows(est)("descricao"), dadosconsulta.Rows(est)("tipo_desconto"))
                Next
            End If
            ' Binding a new table replaces any earlier list. BestFitColumns runs after binding so
            ' the widths fit the loaded text.
            GridControl1.DataSource = dt
            ' Optimize the view.
            GridView1.OptionsView.RowAutoHeight = True
            GridView1.BestFitColumns()
            GridView1.OptionsView.ShowGroupPanel = False

            ' Header and rows share a 14-point font built from the current row font family.
            Dim fp As New Font(GridView1.Appearance.Row.Font.Name, 14)
            GridView1.Appearance.HeaderPanel.Font = fp
            GridView1.Appearance.Row.Font = fp
            Exit Sub
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the items of the current order to seed the three total labels. The amount label starts
    ''' at 0,00 and the net total equals the order total.
    ''' </summary>
    Private Sub CarregaValorDesconto()
        Try
            Dim sql As String = ""

            Dim meuid As Integer = GeraNumeroRandow()

            Dim dadosconsulta As New DataTable

            ' Performs the same refresh of the calling screen as VoltaTela, before the order total
            ' is read.
            Dim formchamada As String = FormDescontoChamada
            If formchamada = "TELA RECEBIMENTO" Then
                frm_vendas_recebimento.CarregaValorBaixa()
                frm_vendas_recebimento.CarregaFormaLancadas()
                frm_vendas_balcao.CarregaProdutosVendidos()
            ElseIf formchamada = "TELA VENDAS BALCAO" Then
                frm_vendas_balcao.CarregaProdutosVendidos()
            End If

            Dim moduloatual As String = ModuloVendaGeral
            ' Each sales module keeps its items in its own table: BALCAO in gw_balcao_temp, CARTAO
            ' and MESA in gw_mov_mesas, and DELIVERY in gw_pedidodelivery_local, where the item
            ' value column is total_produto.
            If moduloatual = "BALCAO" Then
                sql = "select sum(total) as total from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
            ElseIf moduloatual = "CARTAO" OrElse moduloatual = "MESA" Then
                ' CancelamentoTodoCartaoBaixa is set to 0 before the grouped lookup, exactly as
                ' the save step does before its own grouped query.
                CancelamentoTodoCartaoBaixa = "0"
                Dim substr As String = ""
                ' PreparaSqlCartaoAgrupado builds a filter over the numbers tied to this order,
                ' limited to finished items with a positive total and unit price. When it returns
                ' an empty string, the query falls back to a filter on the single order number.
                substr = PreparaSqlCartaoAgrupado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBaseGeral, "0", "1", True), " and finalizado=1 and total>0 and unitario>0")

                If substr <> "" Then
                    sql = "select sum(total) as total from gw_mov_mesas where " & substr
                Else
                    sql = "select sum(total) as total from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
                End If
            ElseIf moduloatual = "DELIVERY" Then
                sql = "select sum(total_produto) as total from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
            End If

            dadosconsulta = RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
            ' A non-empty result fills the labels. Otherwise the user is told, and the form closes
            ' through VoltaTela without applying anything.
            If dadosconsulta.Rows.Count > 0 Then

                ' lbltotalpedido keeps the gross order total. CalculaDescontoManual and the R$
                ' conversion in the save step both read it.
                lbltotalpedido.Text = FormataMoedaBrasil2CasasDecimais(dadosconsulta.Rows(0)("total"))
                lbltotaldescontoacrescimo.Text = "0,00"
                lbltotalliquido.Text = FormataMoedaBrasil2CasasDecimais(dadosconsulta.Rows(0)("total"))
            Else
                MsgBox("Não foi possível carregar os valores deste pedido,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                VoltaTela()
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the entry to an empty value with the discount option selected and focused. Errors
    ''' raised here are swallowed without being logged.
    ''' </summary>
    Private Sub NovoDesconto()
        Try
            txtvalor.Text = ""
            optdesconto.Checked = True
            optdesconto.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. The order total must be loaded before NovoDesconto clears txtvalor,
    ''' because the TextChanged recalculation that clearing can trigger reads lbltotalpedido.
    ''' </summary>
    Private Sub frm_desconto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        ' cmbopcao decides how txtvalor is read: % means a percentage of the order, and R$ means a
        ' fixed amount. % is the default.
        cmbopcao.Items.Clear()
        cmbopcao.Items.Add("%")
        cmbopcao.Items.Add("R$")
        cmbopcao.Text = "%"
        CarregaDescontosCadastrados()
        CarregaValorDesconto()
        NovoDesconto()

    End Sub

    Private Sub txtvalor_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtvalor.EditValueChanged


    End Sub
    ''' <summary>
    ''' Writes the discount or surcharge into every item of the order, then closes the form. A
    ''' positive txtvalor takes precedence: it is spread over the items as a percentage, and the
    ''' rounded per-item amounts are then reconciled against lbltotaldescontoacrescimo. Only when
    ''' txtvalor is zero does the registered discount focused in the grid apply. In both paths,
    ''' desconto and acrescimo hold the running totals on the item, while desconto_manual and
    ''' acrescimo_manual hold the amount from this operation.
    ''' </summary>
    Private Sub GravaDescontoAcrescimo()
        Try
            Dim meuid As Integer = GeraNumeroRandow()
            Dim meuiditem As Integer = GeraNumeroRandow()
            Dim dtmestre As Integer = GeraNumeroRandow()

            Dim qualcalculo As String = ""
            Dim valordes As String = "0"
            Dim calculodesconto As String = "0"
            Dim tipocalculo As String = "MANUAL"
            Dim sqlbusca As String = ""
            Dim tipodesc As String = ""
            ''********************

            Dim valortotal As Double = 0
            Dim valordescontomanual As Double = 0
            Dim valordescontoautomatico As Double = 0
            Dim porcentagemcalculo As Double = 0
            Dim valortotalacremanual As Double = 0
            Dim valortotalacreautomatico As Double = 0
            Dim acumuladordesconto As Double = 0
            Dim acumuladordescontomanual As Double = 0
            Dim vldescontosto As Double = 0

            Dim dadosconsulta As New DataTable
            Dim resultadodatatable2 As New DataTable
            Dim resultadodatatable As New DataTable

            If optdesconto.Checked = True Then
                tipodesc = "DESCONTO"
            Else
                tipodesc = "ACRESCIMO"
            End If
            ' When CodigoGerente holds no numeric code, the user who opened the session is stored
            ' as manager in the shared CodigoGerente and NomeGerente.
            If Not IsNumeric(CodigoGerente) Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If
            If NomeGerente = "" Then NomeGerente = NomeUsuarioAbertura


            ' Either a typed value or at least one registered discount row is required. With
            ' neither, there is nothing to apply and the save stops before touching any item.
            If Not IsNumeric(txtvalor.Text) And GridView1.DataRowCount = 0 Then
                MsgBox("Necessário informar a forma do desconto ou acréscimo,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                Exit Sub
            End If
            ' A blank or non-numeric value becomes 0. This fires TextChanged, resets the preview
            ' labels, and later sends the save down the grid path.
            If Not IsNumeric(txtvalor.Text) Then
                txtvalor.Text = "0"
            End If

            ' The net total shown must be a positive number. A fixed R$ discount equal to or above
            ' the order total gives a net of zero or less, and is refused here.
            If Not IsNumeric(lbltotalliquido.Text) Then
                MsgBox("Valor Líquido inválido,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                Exit Sub
            End If

            If CDbl(lbltotalliquido.Text) <= 0 Then
                MsgBox("Valor Líquido inválido,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                Exit Sub
            End If
            ' The form stays disabled until the save ends, so shortcuts and repeated clicks cannot
            ' start a second save. Every Exit Sub below re-enables it, either directly or through
            ' VoltaTela.
            Me.Enabled = False
            Dim ServicoGeral As String = "0"
            Dim conss As New DataTable
            Dim substr As String = ""

            ' The text compared with 0 is converted to a number. Any positive typed value
            ' therefore takes the manual path, even when a grid row is focused.
            If txtvalor.Text > 0 Then
                Dim moduloatual As String = ModuloVendaGeral
                If moduloatual = "BALCAO" Then
                    ' For CARTAO, MESA and DELIVERY the query also selects the product code, combo
                    ' flag, unit price and quantity that the service fee step needs.
                    sqlbusca = "select subtotal,id,total,desconto,acrescimo,desconto_manual,acrescimo_manual from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
                ElseIf moduloatual = "CARTAO" OrElse moduloatual = "MESA" Then
                    CancelamentoTodoCartaoBaixa = "0"
                    substr = PreparaSqlCartaoAgrupado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBaseGeral, "0", "1", True), " and finalizado=1 and total>0 and unitario>0")

                    If substr <> "" Then
                        sqlbusca = "select subtotal,id,total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd from gw_mov_mesas where " & substr
                    Else
                        sqlbusca = "select subtotal,id,total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"

                    End If
                ElseIf moduloatual = "DELIVERY" Then
                    ' DELIVERY stores the item value in total_produto, aliased as total so the
                    ' loop reads the same column name in every module.
                    sqlbusca = "select subtotal,id,total_produto as total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
                End If
                ' The target amount is the one the preview computed for the whole order. After the
                ' loop, the per-item amounts are compared against it to find the rounding
                ' difference.
                acumuladordescontomanual = CDbl(lbltotaldescontoacrescimo.Text)
                dadosconsulta = RealizaConecaoMysqlDinamicaDataTable(sqlbusca, 1, 30, True)
                If dadosconsulta.Rows.Count > 0 Then

                    ' In this loop, valordescontomanual and valortotalacremanual carry the running
                    ' totals from desconto and acrescimo. valordescontoautomatico and
                    ' valortotalacreautomatico carry only this operation's share. The option stays
                    ' fixed for the whole loop, so the unused share stays 0 and the existing
                    ' running total on that side is written back unchanged.
                    For car = 0 To dadosconsulta.Rows.Count - 1

                        valortotal = dadosconsulta.Rows(car)("total")
                        valordescontomanual = dadosconsulta.Rows(car)("desconto")
                        valortotalacremanual = dadosconsulta.Rows(car)("acrescimo")
                        ' In R$ mode, ObterPorcentagemValor turns the fixed amount into a
                        ' percentage of lbltotalpedido, so every item bears the same proportion.
                        ' In % mode, the typed number is used directly as the percentage.
                        If cmbopcao.Text = "R$" Then
                            porcentagemcalculo = ObterPorcentagemValor(txtvalor.Text, lbltotalpedido.Text)
                        Else
                            porcentagemcalculo = txtvalor.Text
                        End If

                        If optdesconto.Checked = True Then
                            ' This item's share is rounded to two decimals before it is compared
                            ' or stored.
                            valordescontoautomatico = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                            valordescontoautomatico = FormataMoedaBrasil2CasasDecimais(valordescontoautomatico)
                            ' A share equal to the whole item total, as with 100 percent, is cut
                            ' by one cent. The item then keeps 0,01 and falls into the branch that
                            ' reduces its total.
                            If valordescontoautomatico = valortotal Then valordescontoautomatico = valordescontoautomatico - 0.01
                            valordescontomanual = valordescontoautomatico + valordescontomanual
                            '*************************************
                            If valordescontoautomatico < valortotal Then
                                valortotal = valortotal - valordescontoautomatico
                                valortotal = valortotal
                            Else
                                valortotal = valortotal
                                valortotal = valortotal
                                ' A share larger than the item total is dropped. The item keeps
                                ' its total and its previous desconto, and nothing is added to the
                                ' accumulated amount.
                                valordescontoautomatico = 0
                                valordescontomanual = dadosconsulta.Rows(car)("desconto")
                            End If

                            valortotal = FormataMoedaBrasil2CasasDecimais(valortotal)

                            ' The service column matters only for CARTAO and MESA. For the other
                            ' modules, ServicoGeral stays 0 and is never written.
                            If ModuloVendaGeral = "BALCAO" Or ModuloVendaGeral = "DELIVERY" Then
                                ServicoGeral = "0"
                            ElseIf ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                                ' With service charging on, each product's cobrar_servico flag
                                ' decides whether it bears the fee. A code missing from gw_produto
                                ' stops the save with a message, and rows updated in earlier
                                ' iterations keep their new values.
                                If StrCobrarServico = "1" Then
                                    conss = Nothing
                                    conss = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TextoSql(dadosconsulta.Rows(car)("codigo_produto")) & "'", 1, 30, True)
                                    If conss.Rows.Count > 0 Then
                                        If conss.Rows(0)("cobrar_servico") = "1" Then
                                            ' When NaoDescontarDosProdutos is 1, the fee is based
                                            ' on the gross value, so the discount does not lower
                                            ' it. For combo items that is unit price times
                                            ' quantity; for other items it is the row's stored
                                            ' total. Otherwise the fee is based on the discounted
                                            ' total.
                                            If NaoDescontarDosProdutos = "1" Then
                                                If dadosconsulta.Rows(car)("combo") > 0 Then
                                                    ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDbl(dadosconsulta.Rows(car)("unitario")) * CDbl(dadosconsulta.Rows(car)("qtd")), ValorServicoCobrar, False))
                                                Else
                                                    ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(dadosconsulta.Rows(car)("total"), ValorServicoCobrar, False))
                                                End If
                                            Else
                                                ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                                            End If
                                        Else
                                            ServicoGeral = "0"
                                        End If
                                    Else
                                        Me.Enabled = True
                                        MsgBox("Não foi possível localizar o produto com o código: " & dadosconsulta.Rows(car)("codigo_produto") & " ,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                                        Exit Sub
                                    End If
                                Else
                                    ServicoGeral = "0"
                                End If
                            End If
                            '***********************
                        Else
                            ' The surcharge share is rounded, then added both to the running
                            ' acrescimo and to the item total. For CARTAO and MESA, the service
                            ' fee is recalculated on the raised total without checking
                            ' StrCobrarServico or the product flag.
                            valortotalacreautomatico = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                            valortotalacreautomatico = FormataMoedaBrasil2CasasDecimais(valortotalacreautomatico)

                            valortotalacremanual = valortotalacreautomatico + valortotalacremanual

                            valortotal = valortotal + valortotalacreautomatico
                            valortotal = valortotal
                            If ModuloVendaGeral = "BALCAO" Or ModuloVendaGeral = "DELIVERY" Then
                                ServicoGeral = "0"
                            ElseIf ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                                ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                            End If

                        End If

                        ' Writes the row: the new total, the running desconto and acrescimo, this
                        ' operation's amounts in the _manual columns, and MANUAL as the origin.
                        If ModuloVendaGeral = "BALCAO" Then

                            Dim sqlgravadesc As String = "update gw_balcao_temp set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontomanual) & _
                            "',desconto_manual='" & FormataMoedaMysql(valordescontoautomatico) & _
                            "',acrescimo='" & FormataMoedaMysql(valortotalacremanual) & _
                     "',acrescimo_manual='" & FormataMoedaMysql(valortotalacreautomatico) & "',local_desc_acres='" & "MANUAL" & "' where id='" & dadosconsulta.Rows(car)("id") & "'"
                            RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                        ElseIf ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                            ' The servico amount is rewritten only when descontoSobreServico is
                            ' set. Otherwise the row's stored service value is left as it was.
                            If descontoSobreServico Then

                                Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontomanual) & _
                         "',desconto_manual='" & FormataMoedaMysql(valordescontoautomatico) & _
                         "',acrescimo='" & FormataMoedaMysql(valortotalacremanual) & _
                  "',acrescimo_manual='" & FormataMoedaMysql(valortotalacreautomatico) & "',local_desc_acres='" & "MANUAL" & "',servico='" & FormataMoedaMysql(ServicoGeral) & "'  where id='" & dadosconsulta.Rows(car)("id") & "'"
                                RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                            Else
                                Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontomanual) & _
                 "',desconto_manual='" & FormataMoedaMysql(valordescontoautomatico) & _
                 "',acrescimo='" & FormataMoedaMysql(valortotalacremanual) & _
          "',acrescimo_manual='" & FormataMoedaMysql(valortotalacreautomatico) & "',local_desc_acres='" & "MANUAL" & "' where id='" & dadosconsulta.Rows(car)("id") & "'"
                                RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                            End If
                        ElseIf ModuloVendaGeral = "DELIVERY" Then
                            Dim sqlgravadesc As String = "update gw_pedidodelivery_local set total_produto='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontomanual) & _
                           "',desconto_manual='" & FormataMoedaMysql(valordescontoautomatico) & _
                           "',acrescimo='" & FormataMoedaMysql(valortotalacremanual) & _
                    "',acrescimo_manual='" & FormataMoedaMysql(valortotalacreautomatico) & "',local_desc_acres='" & "MANUAL" & "' where id='" & dadosconsulta.Rows(car)("id") & "'"
                            RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                        End If
                        ' Only one of the two shares is non-zero, so this sums the amounts
                        ' actually applied to the items.
                        acumuladordesconto = acumuladordesconto + valortotalacreautomatico + valordescontoautomatico
                    Next
                    ' The sum is rounded the same way as the label before the two are compared.
                    acumuladordesconto = FormataMoedaBrasil2CasasDecimais(acumuladordesconto)

                    ' Rounding each item separately can leave the applied sum a few cents away
                    ' from the preview amount. If the label shows 0,13 and three items each took
                    ' 0,04, the difference of 0,01 is placed on one item. If the items summed to
                    ' 0,14 instead, the difference is -0,01 and is taken back from one item.
                    If acumuladordesconto <> acumuladordescontomanual Then
                        acumuladordescontomanual = acumuladordescontomanual - acumuladordesconto

                        acumuladordescontomanual = FormataMoedaBrasil2CasasDecimais(acumuladordescontomanual)

                        ' The correcting item must have a total above the difference, so after the
                        ' adjustment its total stays positive. Only the first row returned is
                        ' adjusted.
                        Dim moduloatua24 As String = ModuloVendaGeral
                        If moduloatua24 = "BALCAO" Then
                            sqlbusca = "select subtotal,id,total,desconto,desconto_manual,acrescimo_manual,acrescimo from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "' and total>'" & FormataMoedaMysql(acumuladordescontomanual) & "'"
                        ElseIf moduloatua24 = "CARTAO" OrElse moduloatua24 = "MESA" Then
                            ' For CARTAO and MESA, the same total condition is passed into the
                            ' grouped filter in place of total>0.
                            substr = PreparaSqlCartaoAgrupado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBaseGeral, "0", "1", True), " and finalizado=1 and total>'" & FormataMoedaMysql(acumuladordescontomanual) & "' and unitario>0")

                            If substr <> "" Then
                                sqlbusca = "select subtotal,id,total,desconto,desconto_manual,acrescimo_manual,acrescimo from gw_mov_mesas where " & substr
                            Else
                                sqlbusca = "select subtotal,id,total,desconto,desconto_manual,acrescimo_manual,acrescimo from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "' and total>'" & FormataMoedaMysql(acumuladordescontomanual) & "'"

                            End If
                        ElseIf moduloatua24 = "DELIVERY" Then
                            sqlbusca = "select subtotal,id,total_produto as total ,desconto,desconto_manual,acrescimo_manual,acrescimo from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "' and total_produto>'" & FormataMoedaMysql(acumuladordescontomanual) & "'"

                        End If

                        resultadodatatable2 = RealizaConecaoMysqlDinamicaDataTable(sqlbusca, 1, 30, True)

                        If resultadodatatable2.Rows.Count > 0 Then
                            ' Here desconto is read into valordescontoautomatico and
                            ' desconto_manual into valordescontomanual. The update below writes
                            ' each back to the column it came from.
                            valortotal = resultadodatatable2.Rows(0)("total")
                            valordescontomanual = resultadodatatable2.Rows(0)("desconto_manual")
                            valordescontoautomatico = resultadodatatable2.Rows(0)("desconto")
                            valortotalacremanual = resultadodatatable2.Rows(0)("acrescimo_manual")
                            valortotalacreautomatico = resultadodatatable2.Rows(0)("acrescimo")
                            If optdesconto.Checked = True Then

                                ' For a discount, the difference is subtracted from the item total
                                ' and added to both desconto and desconto_manual. If the total is
                                ' not above the difference, the total is kept and desconto_manual
                                ' is set to 0.
                                If valortotal > acumuladordescontomanual Then
                                    valortotal = valortotal - acumuladordescontomanual
                                    valortotal = FormataMoedaBrasil2CasasDecimais(valortotal)
                                    valordescontomanual = valordescontomanual + acumuladordescontomanual
                                    valordescontoautomatico = valordescontoautomatico + acumuladordescontomanual
                                Else
                                    vldescontosto = vldescontosto + valordescontomanual
                                    valortotal = valortotal
                                    valordescontomanual = 0
                                    valordescontoautomatico = valordescontoautomatico
                                End If
                            Else
                                ' For a surcharge, the difference is added to the total and to
                                ' both acrescimo columns.
                                valortotal = valortotal + acumuladordescontomanual
                                valortotalacremanual = valortotalacremanual + acumuladordescontomanual
                                valortotalacreautomatico = valortotalacreautomatico + acumuladordescontomanual
                            End If
                            If ModuloVendaGeral = "BALCAO" Then
                                Dim sqlgravadesc As String = "update gw_balcao_temp set total='" & FormataMoedaMysql(valortotal) & _
                           "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                     "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                     "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                 "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadodatatable2.Rows(0)("id") & "'"
                                RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                            ElseIf ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then

                                ' This correction for CARTAO, MESA and DELIVERY is formatted with
                                ' FormataMoedaMysql4Casas, while BALCAO and the first pass use
                                ' FormataMoedaMysql.
                                Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql4Casas(valortotal) & "',desconto='" & FormataMoedaMysql4Casas(valordescontoautomatico) & _
                         "',desconto_manual='" & FormataMoedaMysql4Casas(valordescontomanual) & _
                         "',acrescimo='" & FormataMoedaMysql4Casas(valortotalacreautomatico) & _
                  "',acrescimo_manual='" & FormataMoedaMysql4Casas(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadodatatable2.Rows(0)("id") & "'"
                                RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)

                            ElseIf ModuloVendaGeral = "DELIVERY" Then
                                Dim sqlgravadesc As String = "update gw_pedidodelivery_local set total_produto='" & FormataMoedaMysql4Casas(valortotal) & "',desconto='" & FormataMoedaMysql4Casas(valordescontoautomatico) & _
                          "',desconto_manual='" & FormataMoedaMysql4Casas(valordescontomanual) & _
                          "',acrescimo='" & FormataMoedaMysql4Casas(valortotalacreautomatico) & _
                   "',acrescimo_manual='" & FormataMoedaMysql4Casas(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadodatatable2.Rows(0)("id") & "'"
                                RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                            End If
                        Else
                            ' When no item is large enough, the difference is not applied. The
                            ' user is told, and the save still continues and closes the form.
                            MsgBox("Não foi possível editar a diferença de R$ " & FormataMoedaBrasil2CasasDecimais(acumuladordescontomanual) & ", no produto!", vbOKOnly + vbCritical, "Cydarel")
                        End If

                    End If


                Else
                    ' With no items found for the order, nothing is written and the form closes.
                    MsgBox("Não foi possível selecionar os produtos,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                    VoltaTela()
                    Exit Sub


                End If
                If cmbopcao.Text = "%" Then
                    qualcalculo = "PORCENTAGEM"
                Else
                    qualcalculo = "VALOR FIXO"
                End If
            ElseIf GridView1.RowCount > 0 Then

                Dim row As DataRow = GridView1.GetFocusedDataRow()
                Dim descontobusca As New DataTable
                Dim descontobuscasub As New DataTable
                Dim resultadosub As New DataTable

                dadosconsulta = Nothing
                descontobusca = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caddesconto where excluido=0 and id='" & row("id").ToString & "'", 1, 30, True)
                If descontobusca.Rows.Count > 0 Then

                    Dim moduloatual2 As String = ModuloVendaGeral
                    If moduloatual2 = "BALCAO" Then
                        ' These item queries add subgrupo, which is matched when the discount
                        ' applies only to listed subgroups.
                        sqlbusca = "select subtotal,id,total,desconto,desconto_manual,acrescimo_manual,acrescimo,subgrupo from gw_balcao_temp where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
                    ElseIf moduloatual2 = "CARTAO" OrElse moduloatual2 = "MESA" Then
                        substr = PreparaSqlCartaoAgrupado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBaseGeral, "0", "1", True), " and finalizado=1 and total>0 and unitario>0")

                        If substr <> "" Then
                            sqlbusca = "select subtotal,id,total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd,subgrupo from gw_mov_mesas where " & substr
                        Else
                            sqlbusca = "select subtotal,id,total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd,subgrupo from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"

                        End If
                    ElseIf moduloatual2 = "DELIVERY" Then

                        sqlbusca = "select subtotal,id,total_produto as total,desconto,acrescimo,desconto_manual,acrescimo_manual,codigo_produto,combo,id_combo,unitario,qtd,subgrupo from gw_pedidodelivery_local where excluido=0 and baixa=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaseGeral & "'"
                    End If
                    resultadosub = RealizaConecaoMysqlDinamicaDataTable(sqlbusca, 1, 30, True)
                    If resultadosub.Rows.Count > 0 Then
                        ' This loop uses the variables the opposite way from the manual path. The
                        ' _manual variables hold this operation's share, and the others hold the
                        ' running totals, matching the columns they are written to.
                        For car = 0 To resultadosub.Rows.Count - 1
                            valortotal = resultadosub.Rows(car)("total")
                            valordescontomanual = resultadosub.Rows(car)("desconto_manual")
                            valordescontoautomatico = resultadosub.Rows(car)("desconto")
                            valortotalacremanual = resultadosub.Rows(car)("acrescimo_manual")
                            valortotalacreautomatico = resultadosub.Rows(car)("acrescimo")
                            ' The record's porcentagem is applied unchanged to every item,
                            ' whatever the item's value.
                            porcentagemcalculo = descontobusca.Rows(0)("porcentagem")

                            If descontobusca.Rows(0)("tipo_desconto") = "DESCONTO" Then

                                ' The share is computed from the registered percentage, rounded to
                                ' two decimals, and then added to the item's existing desconto.
                                valordescontomanual = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                                valordescontomanual = FormataMoedaBrasil2CasasDecimais(valordescontomanual)
                                valordescontoautomatico = valordescontomanual + valordescontoautomatico

                                ' Unlike the manual path, the test here is on the running
                                ' discount. If it reaches the item total, the share is dropped,
                                ' desconto returns to its stored value and desconto_manual to 0.
                                ' For example, an item at 10,00 with 9,50 already discounted and a
                                ' share of 1,00 would reach 10,50, so it stays as it was.
                                If valordescontoautomatico < valortotal Then
                                    valortotal = valortotal - valordescontomanual
                                    valortotal = valortotal
                                Else
                                    valortotal = valortotal
                                    valortotal = valortotal
                                    valordescontoautomatico = resultadosub.Rows(car)("desconto")
                                    valordescontomanual = 0
                                End If

                                If ModuloVendaGeral = "BALCAO" Or ModuloVendaGeral = "DELIVERY" Then
                                    ServicoGeral = "0"
                                ElseIf ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                                    ' The service fee follows the same rules as the manual path,
                                    ' using this row's values.
                                    If StrCobrarServico = "1" Then
                                        conss = Nothing
                                        conss = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TextoSql(resultadosub.Rows(car)("codigo_produto")) & "'", 1, 30, True)
                                        If conss.Rows.Count > 0 Then
                                            If conss.Rows(0)("cobrar_servico") = "1" Then
                                                If NaoDescontarDosProdutos = "1" Then
                                                    If resultadosub.Rows(car)("combo") > 0 Then
                                                        ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDbl(resultadosub.Rows(car)("unitario")) * CDbl(resultadosub.Rows(car)("qtd")), ValorServicoCobrar, False))
                                                    Else
                                                        ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(resultadosub.Rows(car)("total"), ValorServicoCobrar, False))
                                                    End If

                                                Else
                                                    ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                                                End If
                                            Else
                                                ServicoGeral = "0"
                                            End If

                                        Else
                                            Me.Enabled = True
                                            MsgBox("Não foi possível localizar o produto com o código: " & resultadosub.Rows(car)("codigo_produto") & " ,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                                            Exit Sub
                                        End If
                                    Else
                                        ServicoGeral = "0"
                                    End If


                                End If

                            Else
                                ' The surcharge share is added to acrescimo and to the total.
                                ' CARTAO and MESA recompute the service fee on the new total.
                                valortotalacremanual = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                                valortotalacremanual = FormataMoedaBrasil2CasasDecimais(valortotalacremanual)
                                valortotalacreautomatico = valortotalacremanual + valortotalacreautomatico
                                valortotal = valortotal + valortotalacremanual
                                If ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                                    ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                                End If
                            End If

                            If descontobusca.Rows(0)("todos") = "1" Then
                                Dim moduloatual As String = ModuloVendaGeral
                                If moduloatual = "BALCAO" Then
                                    ' BALCAO records the discount's description as the origin. The
                                    ' other modules record MANUAL.
                                    Dim sqlgravadesc As String = "update gw_balcao_temp set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                            "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                            "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                     "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & TextoSql(row("Descrição")) & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                    RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                ElseIf moduloatual = "CARTAO" OrElse moduloatual = "MESA" Then
                                    If descontoSobreServico Then
                                        Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                      "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                      "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
               "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "',servico='" & FormataMoedaMysql(ServicoGeral) & "'  where id='" & resultadosub.Rows(car)("id") & "'"
                                        RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                    Else
                                        Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                   "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                   "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
            "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                        RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                    End If
                                ElseIf moduloatual = "DELIVERY" Then
                                    Dim sqlgravadesc As String = "update gw_pedidodelivery_local set total_produto='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                      "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                      "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
               "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                    RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                End If

                            Else
                                ' The subgroup entry is matched by the discount id and the item's
                                ' subgrupo. Items with no matching entry are left untouched.
                                descontobuscasub = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caddesconto_subgrupo where excluido=0 and id_referencia='" & row("id").ToString & "' and subgrupo='" & TextoSql(resultadosub.Rows(car)("subgrupo")) & "'", 1, 30, True)
                                If descontobuscasub.Rows.Count > 0 Then

                                    ' The item values are read again and recomputed with the
                                    ' subgroup percentage, so the figures calculated above with
                                    ' the general percentage are discarded. The type of change
                                    ' still comes from the main discount record.
                                    valortotal = resultadosub.Rows(car)("total")
                                    valordescontomanual = resultadosub.Rows(car)("desconto_manual")
                                    valordescontoautomatico = resultadosub.Rows(car)("desconto")
                                    valortotalacremanual = resultadosub.Rows(car)("acrescimo_manual")
                                    valortotalacreautomatico = resultadosub.Rows(car)("acrescimo")
                                    porcentagemcalculo = descontobuscasub.Rows(0)("porcentagem")
                                    If descontobusca.Rows(0)("tipo_desconto") = "DESCONTO" Then

                                        valordescontomanual = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                                        valordescontomanual = FormataMoedaBrasil2CasasDecimais(valordescontomanual)
                                        valordescontoautomatico = valordescontomanual + valordescontoautomatico

                                        If valordescontoautomatico < valortotal Then
                                            valortotal = valortotal - valordescontomanual
                                            valortotal = valortotal
                                        Else
                                            valortotal = valortotal
                                            valortotal = valortotal
                                            valordescontoautomatico = resultadosub.Rows(car)("desconto")
                                            valordescontomanual = 0
                                        End If


                                        ' Same service fee rules as the other branches, now using
                                        ' the total reduced by the subgroup share.
                                        Dim moduloatualservico As String = ModuloVendaGeral
                                        If moduloatualservico = "BALCAO" OrElse moduloatualservico = "DELIVERY" Then
                                            ServicoGeral = "0"
                                        ElseIf moduloatualservico = "CARTAO" OrElse moduloatualservico = "MESA" Then
                                            If StrCobrarServico = "1" Then
                                                conss = Nothing
                                                conss = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TextoSql(resultadosub.Rows(car)("codigo_produto")) & "'", 1, 30, True)
                                                If conss.Rows.Count > 0 Then
                                                    If conss.Rows(0)("cobrar_servico") = "1" Then
                                                        If NaoDescontarDosProdutos = "1" Then
                                                            If resultadosub.Rows(car)("combo") > 0 Then
                                                                ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDbl(resultadosub.Rows(car)("unitario")) * CDbl(resultadosub.Rows(car)("qtd")), ValorServicoCobrar, False))
                                                            Else
                                                                ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(resultadosub.Rows(car)("total"), ValorServicoCobrar, False))
                                                            End If

                                                        Else
                                                            ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                                                        End If
                                                    Else
                                                        ServicoGeral = "0"
                                                    End If

                                                Else
                                                    Me.Enabled = True
                                                    MsgBox("Não foi possível localizar o produto com o código: " & resultadosub.Rows(car)("codigo_produto") & " ,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")
                                                    Exit Sub
                                                End If
                                            Else
                                                ServicoGeral = "0"
                                            End If

                                        End If


                                    Else
                                        ' A surcharge by subgroup percentage raises acrescimo and
                                        ' the total. CARTAO and MESA recompute the service fee on
                                        ' the new total.
                                        valortotalacremanual = CalculaPorcentagemValorReal(valortotal, porcentagemcalculo, False)
                                        valortotalacremanual = FormataMoedaBrasil2CasasDecimais(valortotalacremanual)
                                        valortotalacreautomatico = valortotalacremanual + valortotalacreautomatico
                                        valortotal = valortotal + valortotalacremanual
                                        If ModuloVendaGeral = "CARTAO" OrElse ModuloVendaGeral = "MESA" Then
                                            ServicoGeral = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, ValorServicoCobrar, False))
                                        End If
                                    End If
                                    Dim moduloatual As String = ModuloVendaGeral
                                    If moduloatual = "BALCAO" Then
                                        Dim sqlgravadesc As String = "update gw_balcao_temp set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                                "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                                "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                         "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & TextoSql(row("Descrição")) & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                        RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                    ElseIf moduloatual = "CARTAO" OrElse moduloatual = "MESA" Then
                                        If descontoSobreServico Then
                                            Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                       "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                       "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "',servico='" & FormataMoedaMysql(ServicoGeral) & "'  where id='" & resultadosub.Rows(car)("id") & "'"
                                            RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                        Else
                                            Dim sqlgravadesc As String = "update gw_mov_mesas set total='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                        "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                        "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                 "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                            RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                        End If
                                    ElseIf moduloatual = "DELIVERY" Then
                                        Dim sqlgravadesc As String = "update gw_pedidodelivery_local set total_produto='" & FormataMoedaMysql(valortotal) & "',desconto='" & FormataMoedaMysql(valordescontoautomatico) & _
                           "',desconto_manual='" & FormataMoedaMysql(valordescontomanual) & _
                           "',acrescimo='" & FormataMoedaMysql(valortotalacreautomatico) & _
                    "',acrescimo_manual='" & FormataMoedaMysql(valortotalacremanual) & "',local_desc_acres='" & "MANUAL" & "' where id='" & resultadosub.Rows(car)("id") & "'"
                                        RealizaConecaoMysqlDinamicaDataTable(sqlgravadesc, 1, 30, True)
                                    End If

                                End If

                            End If
                        Next
                    Else
                        ' With no items found, the form is re-enabled here, and after the message
                        ' it is closed by VoltaTela at the end of the method.
                        Me.Enabled = True
                        MsgBox("Não foi possível editar a diferença de R$ " & FormataMoedaBrasil2CasasDecimais(acumuladordescontomanual) & ", no produto!", vbOKOnly + vbCritical, "Cydarel")

                    End If
                Else
                    ' If the selected discount record is missing, nothing is written, and the form
                    ' still closes at the end.
                    Me.Enabled = True
                    MsgBox("Não foi possível localiza o desconto / acréscimo seleciono,operação cancelada!", vbOKOnly + vbCritical, "Cydarel")

                End If
            End If
            ' Every path that reaches this point closes the form, which refreshes the calling
            ' screen so it shows the new totals.
            Me.Enabled = True
            VoltaTela()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the value field saves directly, using whatever the preview labels show at that
    ''' moment.
    ''' </summary>
    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            GravaDescontoAcrescimo()
        End If
    End Sub
    Private Sub txtvalor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        ' The character returned by ValidaValorMonetarioDigitacao replaces the typed one, so that
        ' helper decides which keystrokes reach txtvalor.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaDescontoAcrescimo()
    End Sub
    Private Sub BarButtonItem2_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub optdesconto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optdesconto.CheckedChanged

    End Sub
    ''' <summary>
    ''' Enter moves focus to the next control, so the option, the mode and the value can all be
    ''' filled from the keyboard in tab order.
    ''' </summary>
    Private Sub optdesconto_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles optdesconto.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub optacrescimo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optacrescimo.CheckedChanged

    End Sub
    Private Sub optacrescimo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles optacrescimo.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


    End Sub

    Private Sub cmbopcao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbopcao.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If


    End Sub
    Private Sub cmbopcao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbopcao.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shared handler for the on-screen keypad, where the button caption acts as the key. ENTER
    ''' saves. Any other caption is passed with txtvalor to TeclaDigitadaGlobal, and any resulting
    ''' change to the text recalculates the preview through TextChanged.
    ''' </summary>
    Private Sub SimpleButton1_(sender As System.Object, e As System.EventArgs) Handles SimpleButton11.Click, SimpleButton10.Click, SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton6.Click, SimpleButton5.Click, SimpleButton4.Click, SimpleButton3.Click, SimpleButton2.Click, SimpleButton1.Click, SimpleButton13.Click, SimpleButton12.Click

        Try
            Dim Botao As New DevExpress.XtraEditors.SimpleButton
            Botao = sender
            If Botao.Text = "ENTER" Then
                GravaDescontoAcrescimo()
            Else
                TeclaDigitadaGlobal(Botao.Text, txtvalor)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Preview only: computes the amount and the net total from txtvalor and lbltotalpedido, shows
    ''' them, and writes nothing. Non-numeric input counts as 0. In R$ mode with an order of 50,00,
    ''' a discount of 5 shows 5,00 and a net of 45,00, and a surcharge of 5 shows 5,00 and 55,00. In
    ''' % mode, the amount is the rounded percentage of the order total.
    ''' </summary>
    Private Sub CalculaDescontoManual()
        Try
            Dim totaldesconto As Double = 0
            Dim valortotal As Double = 0
            Dim valordesconto As Double = 0
            If IsNumeric(txtvalor.Text) Then
                valordesconto = CDbl(txtvalor.Text)
            End If
            If IsNumeric(lbltotalpedido.Text) Then
                valortotal = CDbl(lbltotalpedido.Text)
            End If
            If optdesconto.Checked = True Then
                If cmbopcao.Text = "%" Then
                    totaldesconto = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, valordesconto, False))
                    valortotal = valortotal - totaldesconto
                Else
                    totaldesconto = valordesconto
                    valortotal = valortotal - valordesconto
                End If
            Else
                If cmbopcao.Text = "%" Then
                    totaldesconto = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valortotal, valordesconto, False))
                    valortotal = valortotal + totaldesconto
                Else
                    totaldesconto = valordesconto
                    valortotal = valortotal + valordesconto
                End If

            End If
            ' GravaDescontoAcrescimo later requires this net total to be positive. It also uses
            ' the amount label as the target for its rounding correction.
            lbltotalliquido.Text = FormataMoedaBrasil2CasasDecimais(valortotal)
            lbltotaldescontoacrescimo.Text = FormataMoedaBrasil2CasasDecimais(totaldesconto)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change, including changes made by code, so the labels always match the field's
    ''' current text.
    ''' </summary>
    Private Sub txtvalor_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtvalor.TextChanged
        CalculaDescontoManual()
    End Sub

    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Double-click or Enter on the grid saves with the focused row, but a positive typed value
    ''' still takes precedence over it.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridControl1.DoubleClick
        GravaDescontoAcrescimo()
    End Sub
    Private Sub GridControl1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then GravaDescontoAcrescimo()
    End Sub

End Class
