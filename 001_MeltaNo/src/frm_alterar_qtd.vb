' Changes the quantity of one item already in an open order, taking that item from the focused row
' of the sales grid on frm_vendas_balcao. On load the form resets its fields, copies the product
' code, item id and order number from that grid row, and embeds a small on-screen keypad.
' GravarQtd can be reached by Enter in the quantity box, F5, the button or a bar item. It
' validates the amount, rejects fractions for products that do not allow them, asks for
' confirmation, and recomputes subtotal and total from the stored unit price and discount. It then
' updates the counter table or the table/card table according to ModuloVendaGeral; on the
' table/card path it also works out a service charge, logs the change and prints a slip to be
' signed.
Imports MySql.Data.MySqlClient
Public Class frm_alterar_qtd
    ''' <summary>
    ''' Filled from the grid's "Código" column and used only for the fraction check.
    ''' </summary>
    Dim CodigoProduto As Double
    Dim NumeroPedido As Double
    ''' <summary>
    ''' The row id of the sold item, which is the key used in both the SELECT and the UPDATE.
    ''' </summary>
    Dim IdVendaProduto As String

    ''' <summary>
    ''' The form is re-enabled before closing because GravarQtd disables it for the length of a
    ''' save.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Call VoltaTela()
    End Sub

    Private Sub frm_alterar_qtd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while a save has the form disabled, so Escape or F5 cannot close the
        ' form or start a second save partway through.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
        If e.KeyCode = Keys.F5 Then
            Call GravarQtd()
        End If
    End Sub
    Public Sub GravarQtd()
        Try

            If IsNumeric(txtqtd.Text) = False Then
                MsgBox("Necessário informar a quantida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtqtd.Select()
                Exit Sub
            End If

            ' This check runs only after IsNumeric has passed, so the text converts; zero and
            ' negative quantities are refused here.
            If txtqtd.Text <= 0 Then
                MsgBox("Necessário informar a quantida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtqtd.Select()
                Exit Sub
            End If

            ' The split on a comma expects the formatted text to have a fractional part after it.
            ' For example, 1,5000 leaves 5000, which is above zero and so needs a product that
            ' accepts fractions, while 2,0000 leaves 0000 and passes.
            Dim ValorTeste As String = FormataMoedaBrasil4CasasDecimais(txtqtd.Text)
            Dim Parte() As String = Split(ValorTeste, ",")


            If Parte(1) > 0 Then
                If ProdutoEFracionado(CodigoProduto) = False Then
                    MsgBox("Este produto não aceita Fracionamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If


            Dim r As MsgBoxResult
            r = MsgBox("Você confirma a alteração da quantidade?", MsgBoxStyle.YesNo, "Gw")
            If r = MsgBoxResult.Yes Then


                ' The form stays disabled from here until VoltaTela, which blocks the key handler
                ' while the database work runs.
                Me.Enabled = False

                Call DescontoAcrescimoVenda("TELA VENDAS BALCAO", ModuloVendaGeral, NumeroPedido, False)
                Dim TabelaDados As New DataTable
                Dim TabelaComandas As New DataTable
                Dim ArquivoImpressao As String


                ' If ModuloVendaGeral matches neither case, TabelaDados stays empty and the code
                ' falls through to the "could not select product" message.
                Select Case ModuloVendaGeral
                    Case "BALCAO"
                        TabelaDados = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & NumeroPedido & "' and id='" & MySqlHelper.EscapeString(IdVendaProduto) & "'", 1, 30, True)
                    Case "CARTAO", "MESA"
                        TabelaDados = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & NumeroPedido & "' and id='" & MySqlHelper.EscapeString(IdVendaProduto) & "'", 1, 30, True)
                End Select

                If TabelaDados.Rows.Count > 0 Then
                    Dim psubtotal As Double
                    Dim pquantidade As Double
                    Dim pdesconto As Double
                    Dim pTotal As Double
                    Dim pServico As Double
                    Dim pvalorunitario As Double

                    ' Worked example: unit price 10.00, new quantity 3 and stored discount 2.00
                    ' give a subtotal of 30.00 and a total of 28.00. The discount is kept as the
                    ' stored absolute amount and is not scaled to the new quantity.
                    pvalorunitario = TabelaDados.Rows(0)("unitario")
                    pquantidade = txtqtd.Text
                    pdesconto = TabelaDados.Rows(0)("desconto")
                    psubtotal = pvalorunitario * pquantidade
                    pTotal = (pvalorunitario * pquantidade) - pdesconto
                    pServico = 0
                    ArquivoImpressao = ""



                    Select Case ModuloVendaGeral

                        Case "BALCAO"
                            ' The counter path only rewrites subtotal, total and qty; it writes no
                            ' change log and prints no slip.
                            Call RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set subtotal='" & FormataMoedaMysql(psubtotal) & "',total='" & FormataMoedaMysql(pTotal) & "',qtd='" & FormataMoedaMysql3Casas(pquantidade) & "' where id='" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("id").ToString()) & "'", 1, 30, True)
                        Case "CARTAO", "MESA"
                            ' A service charge applies only when StrCobrarServico is "1" and the
                            ' product's cobrar_servico is also "1". Otherwise it is 0.
                            If StrCobrarServico = "1" Then
                                '==================COBRAR SERVICO================================================================================
                                '==================VERIFICA SE O PRODUTO COBRA SERVICO===========================================================
                                TabelaComandas = RealizaConecaoMysqlDinamicaDataTable("select cobrar_servico from gw_produto where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and codigo='" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("codigo_produto").ToString()) & "'", 1, 30, True)
                                '----------------------------------------------------------------------
                                If TabelaComandas.Rows.Count > 0 Then
                                    If TabelaComandas.Rows(0)("cobrar_servico") = "1" Then
                                        ' The charge is based on the new total, so the discount is
                                        ' taken off before the service share is worked out; the
                                        ' result is formatted to two decimals.
                                        pServico = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(pTotal, ValorServicoCobrar, False))
                                    Else
                                        pServico = 0.0
                                    End If
                                Else
                                    ' If the product record is missing, only a message is shown;
                                    ' the update below still runs, with pServico left at 0.
                                    MsgBox("Não foi possível calcular o serviço deste produto!", MsgBoxStyle.Critical, "Gw")
                                End If
                            Else
                                pServico = 0.0
                            End If

                            Call RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set subtotal='" & FormataMoedaMysql(psubtotal) & "',total='" & FormataMoedaMysql(pTotal) & "',qtd='" & FormataMoedaMysql3Casas(pquantidade) & "',servico='" & FormataMoedaMysql(pServico) & "' where id='" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("id").ToString()) & "'", 1, 30, True)
                            ' TabelaDados was read before the UPDATE above, so its qtd column
                            ' still holds the old quantity, and that becomes qtd_anterior. The new
                            ' quantity comes from the text box.
                            Call RealizaConecaoMysqlDinamicaDataTable("insert into gw_produto_alteracao (numero_caixa,idloja,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,data_base,numero_pedido,numero_fechamento,mesa,codigo_produto,descricao,qtd_anterior,qtd_alterada,und) values ('" & MySqlHelper.EscapeString(NumeroCaixa) & "','" & MySqlHelper.EscapeString(Idloja) & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & MySqlHelper.EscapeString(CodigoGerente) & "','" & MySqlHelper.EscapeString(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("numero_pedido").ToString()) & "','" & MySqlHelper.EscapeString(NumeroFechamentoCaixa) & "','" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("mesa").ToString()) & "','" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("codigo_produto").ToString()) & "','" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("descricao_produto").ToString()) & "','" & FormataMoedaMysql3Casas(TabelaDados.Rows(0)("qtd")) & "','" & FormataMoedaMysql3Casas(txtqtd.Text) & "','" & MySqlHelper.EscapeString(TabelaDados.Rows(0)("unidade").ToString()) & "')", 1, 30, True)

                            '================================IMPRESSAO NAO FISCAL==================================================================


                            ArquivoImpressao = "<e>ALTERACAO</e>" & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Data: " & Date.Now & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Operador Cx: " & NomeUsuarioAbertura & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Gerente: " & NomeGerente & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Nº Caixa: " & NumeroCaixa & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "N.Pedido: " & TabelaDados.Rows(0)("numero_pedido") & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Mesa/Cartao: <e>" & TabelaDados.Rows(0)("mesa") & "</e>" & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "========================================" & vbNewLine
                            ' The description is cut to 31 characters so that, together with its
                            ' label, it fits on one slip line.
                            ArquivoImpressao = ArquivoImpressao & "Produto: " & Mid(TabelaDados.Rows(0)("descricao_produto"), 1, 31) & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Qtd Anterior: " & FormataMoedaBrasil3CasasDecimais(TabelaDados.Rows(0)("qtd")) & " " & TabelaDados.Rows(0)("unidade") & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Qtd Alterada: " & FormataMoedaBrasil3CasasDecimais(txtqtd.Text) & " " & TabelaDados.Rows(0)("unidade") & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & "Assinatura: ____________________________" & vbNewLine
                            ArquivoImpressao = ArquivoImpressao & vbNewLine
                            ' On an ECF printer the slip also gets a version footer. A management
                            ' report is opened only if the printer is released, and it is closed
                            ' only if printing succeeded.
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                ArquivoImpressao = ArquivoImpressao & vbNewLine
                                ArquivoImpressao = ArquivoImpressao & "Gw " & NomeVersaoGw & vbNewLine
                                If EcfLiberacao(True) = True Then
                                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = True Then
                                        If EcfRelatorioImprime(ArquivoImpressao) = True Then
                                            Call EcfRelatorioFecha()
                                        End If
                                    End If
                                End If
                            Else
                                ' Every other printer setting sends the same text through the
                                ' general non-fiscal print routine, under a newly generated print
                                ' number.
                                Call ImpressaoGeralNaoFiscal(GeraNumeroImpressao(), ArquivoImpressao, True)
                            End If

                    End Select

                Else
                    MsgBox("Não foi possível selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End If
                ' Both paths end here, including the case where no row was found, so the form
                ' always closes after a confirmed attempt.
                Call VoltaTela()
                Me.Enabled = True
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' If the grid is empty or has no focused row, the fields keep the values set in Load (0, 0 and
    ''' an empty id). A later save then finds no matching row.
    ''' </summary>
    Private Sub CarregaDados()
        Try
            If frm_vendas_balcao.GridView1.RowCount > 0 Then
                Dim DataRowV As DataRow
                DataRowV = frm_vendas_balcao.GridView1.GetFocusedDataRow
                If IsNothing(DataRowV) = False Then
                    lblproduto.Text = DataRowV("Produto").ToString
                    CodigoProduto = DataRowV("Código").ToString
                    IdVendaProduto = DataRowV("id").ToString
                    txtqtd.Text = ""
                    ' The order number is taken from the caption of a label on the sales form, not
                    ' from the grid row.
                    NumeroPedido = frm_vendas_balcao.lblnumeropedido.Caption
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_alterar_qtd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            CodigoProduto = 0
            NumeroPedido = 0
            IdVendaProduto = ""
            txtqtd.Text = ""
            Call CarregaDados()
            ' The marker is set before the keypad is created, so the keypad is already created
            ' with the marker in place.
            FormTecladoVirtual = "ALTERCAO QTD"
            Dim f As New frm_mini_teclado_geral
            With f
                ' TopLevel has to be False before the keypad form can be added as a child control
                ' of panteclado.
                .TopLevel = False
                panteclado.Controls.Clear()
                panteclado.Controls.Add(f)
                .Show()
            End With
            txtqtd.Select()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtqtd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtqtd.EditValueChanged
        ' Any edit that leaves non-numeric text clears the box, so the text is either empty or
        ' numeric.
        If IsNumeric(txtqtd.Text) = False Then
            txtqtd.Text = ""
        End If
    End Sub

    Private Sub txtqtd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtqtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GravarQtd()
        End If
    End Sub

    Private Sub txtqtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtqtd.KeyPress
        ' Each typed character is replaced by whatever ValidaValorMonetarioDigitacao returns,
        ' based on the text already entered.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtqtd.Text)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Call GravarQtd()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Call GravarQtd()
    End Sub
End Class
