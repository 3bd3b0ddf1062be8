Imports ACBrFramework
Imports DevExpress.XtraReports.UI
Imports ACBrFramework.NFe
Imports ACBrFramework.ACBrUtil
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Menu
Imports System.Drawing.Printing
Imports GMap.NET
Imports GMap.NET.MapProviders
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers


Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FinalizaPedido()
        Try
            If IsNumeric(StrCodigoClienteDelivery) = False Then
                Exit Sub
            End If
            If IsNumeric(lbltotalprodutos.Text) = False Then
                Exit Sub
            End If
            If lbltotalprodutos.Text <= 0 Then
                Exit Sub
            End If
            frm_delivery_finaliza.ShowDialog()
            If IsNumeric(lblnumeropedido.Caption) = False Then
                If txttelefone.Enabled = True Then
                    txttelefone.Focus()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaHistoricoProdutoLancamento()
        Try
            If IsNumeric(txtcodigo.Text) = True And lbldescricaoproduto.Text <> "" And IsNumeric(StrCodigoClienteDelivery) = True Then

                Dim DtObsHistoricoProduto As New DataTable
                Dim DtQtd As New DataTable

                Dim StrObs As String = ""
                Dim DblQtd As Double = 0

                DtObsHistoricoProduto = RealizaConecaoMysqlDinamicaDataTable("select obs_produto from gw_produto_mov where idloja='" & Idloja & "' and codigo_cliente='" & StrCodigoClienteDelivery & "' and codigo_produto='" & txtcodigo.Text & "' and modulo='DELIVERY' order by id desc limit 0,1", 1, 30, True)
                If DtObsHistoricoProduto.Rows.Count > 0 Then
                    StrObs = DtObsHistoricoProduto.Rows(0).Item("obs_produto")
                End If
                DtObsHistoricoProduto = Nothing

                DtQtd = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd from gw_produto_mov where idloja='" & Idloja & "' and codigo_cliente='" & StrCodigoClienteDelivery & "' and codigo_produto='" & txtcodigo.Text & "' and modulo='DELIVERY'", 1, 30, True)
                If DtQtd.Rows.Count > 0 Then
                    If IsDBNull(DtQtd.Rows(0).Item("qtd")) = False Then
                        DblQtd = FormataMoedaBrasil4CasasDecimais(DtQtd.Rows(0).Item("qtd"))
                    End If
                End If
                DtQtd = Nothing

                Dim DtTable As New DataTable
                DtTable.Columns.Add("Obs", GetType(String))
                DtTable.Columns.Add("Qtd Vendida", GetType(Double))
                DtTable.Rows.Add(StrObs, DblQtd)

                DtObsHistoricoProduto = Nothing
                DtQtd = Nothing
                DtTable = Nothing

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CalculaQtdInformada()
        Try
            Dim DblVunitario As Double = 0
            Dim DblQtd As Double = 0
            Dim DblTaxa As Double = 0

            If IsNumeric(lblunitario.Text) = True Then
                DblVunitario = lblunitario.Text
            End If

            If IsNumeric(txtqtd.Text) = True Then
                DblQtd = txtqtd.Text
            End If

            If IsNumeric(txttaxa.Text) = True Then
                DblTaxa = txttaxa.Text
            End If

            lblsubtotal.Text = FormataMoedaBrasil2CasasDecimais((DblVunitario * DblQtd))

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub GravaProdutoDelivery()
        Try
            If IsNumeric(txttelefone.Text) = False Then
                MsgBox("Telefone não foi informado!", MsgBoxStyle.Critical, "Cydarel")
                NovaVenda()
                Exit Sub
            End If

            If GravaDadosCliente() = False Then
                Exit Sub
            End If

            If IsNumeric(StrCodigoClienteDelivery) = False Then
                MsgBox("Necessário selecionar o cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                NovaVenda()
                Exit Sub
            End If

            If txtnome.Text = "" Then
                MsgBox("Necessário informar o nome do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnome.Focus()
                Exit Sub
            End If

            If txtendereco.Text = "" Then
                MsgBox("Necessário informar o endereço do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtendereco.Focus()
                Exit Sub
            End If

            If txtnumero.Text = "" Then
                MsgBox("Necessário informar o numero do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Focus()
                Exit Sub
            End If

            If IsNumeric(txtcodigo.Text) = False Then
                MsgBox("Código inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Focus()
                Exit Sub
            End If

            If lbldescricaoproduto.Text = "" Then
                MsgBox("Código inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigo.Focus()
                Exit Sub
            End If

            If IsNumeric(txtqtd.Text) = False Then
                txtqtd.Text = "1"
            End If

            If CDbl(txtqtd.Text) <= 0 Then
                MsgBox("Quantidade inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtqtd.Focus()
                Exit Sub
            End If

            If IsNumeric(lblnumeropedido.Caption) = False Then
                lblnumeropedido.Caption = GeraNumeroCupomVenda()
                If IsNumeric(lblnumeropedido.Caption) = False Then
                    Exit Sub
                End If
            End If

            If IsNumeric(lblnumerocontrole.Caption) = False Then
                lblnumerocontrole.Caption = GeraNumeroControleDelivery()
                If IsNumeric(lblnumerocontrole.Caption) = False Then
                    Exit Sub
                End If
            End If

            If VendasDeliveryJaEmitiuCupomFiscal(lblnumeropedido.Caption) = True Then
                If MsgBox("Já foi emitido o cupom fiscal deste pedido você deseja realmente lançar mais produtos caso sim" & vbCrLf & _
                       "Será gerado um novo cupom fiscal para este cliente.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = vbNo Then
                    txtqtd.Text = ""
                    txtcodigo.Text = ""
                    txtcodigo.Focus()
                    Exit Sub
                End If
                If ModeloEmissorCupomFiscal <> "ECF" Then
                    Me.Enabled = False
                    If VendasSatEstaTudoOk(lblnumeropedido.Caption) = False Then
                        MsgBox("Ocorreu um erro no Gerenciador segue o retorno:" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                        Me.Enabled = True
                        Exit Sub
                    End If
                    If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CANCELAMENTO CUPOM SAT&numero_pedido=" & lblnumeropedido.Caption & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CANCELAMENTO CUPOM SAT", "DELIVERY LANCAMENTO") = False Then
                        If SatMensagemOperacao <> "ERRO NAO FOI POSSIVEL SELECIONAR O CUPOM!" Then
                            If SatMensagemOperacao = "REJEICAO: CFE DE CANCELAMENTO NAO CORRESPONDE A UM CFE EMITIDO NOS 30 MINUTOS ANTERIORES AO PEDIDO DE CANCELAMENTO" Then
                                If MsgBox("Este cupom foi emitido a mais de 30 minutos,não é possível cancelar você deseja continuar?" & vbCrLf & "Caso sim o cupom será tributado novamente.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = vbNo Then
                                    Me.Enabled = True
                                    Exit Sub
                                End If
                            Else
                                If MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao & vbCrLf & "Você deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = vbNo Then
                                    Me.Enabled = True
                                    Exit Sub
                                End If
                            End If
                        End If
                    Else
                        GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO SAT", "MESA", lblnumeropedido.Caption, "PEDIDO")
                    End If
                    VendasDeliveryCancelaCuponsEmitidos(lblnumeropedido.Caption)
                    Me.Enabled = True
                End If
            End If

            BloquearTecladoMouse(True)

            Dim DtFornecedorLoteVendido As String = "0"

            IdProdutoMontagem = "0"

            If VendasIncluiProduto(txtcodigo.Text, txtqtd.Text, lblsubtotal.Text, lblnumeropedido.Caption, DtFornecedorLoteVendido, ModuloVendaGeral, lbldesconto.Text, "0", "0", lblnumerocontrole.Caption) = False Then
                MsgBox("Ocorreu um erro na gravação deste item,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Me.Enabled = True
                BloquearTecladoMouse(False)
                txtqtd.Select()
                Exit Sub
            End If

            VendasVerificaCombo(txtcodigo.Text, lblnumeropedido.Caption)
            VendasVerificaComplemento(txtcodigo.Text, lblnumeropedido.Caption)
            CarregaProdutosVendidos()

            Me.Enabled = True

            LimpaCamposLancamentos()

            BloquearTecladoMouse(False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub LimpaCamposLancamentos()
        Try
            txtcodigo.Text = ""
            lbldescricaoproduto.Text = ""
            lblunidade.Text = ""
            lblunitario.Text = ""
            txtqtd.Text = ""
            txtObsProduto.Text = ""
            StrObsProdutoLancamento = ""
            txtcodigo.Select()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub CarregaProdutosVendidos()
        Try

            Dim Dt As New DataTable
            Dt.Columns.Add("Check", GetType(String))
            Dt.Columns.Add("Excluir", GetType(Double))
            Dt.Columns.Add("id", GetType(Double))
            Dt.Columns.Add("Código", GetType(Double))
            Dt.Columns.Add("Produto", GetType(String))
            Dt.Columns.Add("V.Unitário", GetType(Double))
            Dt.Columns.Add("Qtd", GetType(Double))
            Dt.Columns.Add("Und", GetType(String))
            Dt.Columns.Add("SubTotal", GetType(Double))
            Dt.Columns.Add("Acréscimo", GetType(Double))
            Dt.Columns.Add("Desconto", GetType(Double))
            Dt.Columns.Add("Total", GetType(Double))
            Dt.Columns.Add("Combo", GetType(Double))
            Dt.Columns.Add("Combo Itens", GetType(Double))
            Dt.Columns.Add("Complemento", GetType(Double))
            Dt.Columns.Add("Pizza", GetType(Double))
            Dt.Columns.Add("Pizza Pedaco", GetType(Double))
            Dt.Columns.Add("Borda", GetType(Double))
            Dt.Columns.Add("Finalizado", GetType(Double))
            Dt.Columns.Add("Atendente", GetType(String))
            Dt.Columns.Add("Data", GetType(String))
            Dt.Columns.Add("Terminal", GetType(String))
            Dt.Columns.Add("Impressão", GetType(String))

            Dim DblTotalTaxa As Double = 0

            Dim DblTotalProdutos As Double = 0
            Dim DblTotalDesconto As Double = 0
            Dim DblTotalAcrescimo As Double = 0

            Dim Dtx As New DataTable

            If IsNumeric(lblnumeropedido.Caption) = True Then
                Dtx = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & lblnumeropedido.Caption & "' order by id desc", 1, 30, True)
                If Dtx.Rows.Count > 0 Then
                    txttaxa.Enabled = False
                    For I As Integer = 0 To Dtx.Rows.Count - 1
                        DblTotalProdutos += Dtx.Rows(I).Item("subtotal")
                        DblTotalDesconto += Dtx.Rows(I).Item("desconto")
                        DblTotalAcrescimo += Dtx.Rows(I).Item("acrescimo")
                        DblTotalTaxa += Dtx.Rows(I).Item("taxa_entrega")
                        Dt.Rows.Add("0", Dtx.Rows(I).Item("id"), Dtx.Rows(I).Item("id"), Dtx.Rows(I).Item("codigo_produto"), IIf(Dtx.Rows(I).Item("obs_produto") <> "", Dtx.Rows(I).Item("descricao") & vbCrLf & ">>" & Dtx.Rows(I).Item("obs_produto"), Dtx.Rows(I).Item("descricao")), Dtx.Rows(I).Item("unitario"), Dtx.Rows(I).Item("qtd"), Dtx.Rows(I).Item("und_venda"), Dtx.Rows(I).Item("subtotal"), Dtx.Rows(I).Item("acrescimo"), Dtx.Rows(I).Item("desconto"), Dtx.Rows(I).Item("total_produto"), Dtx.Rows(I).Item("combo"), Dtx.Rows(I).Item("id_combo"), Dtx.Rows(I).Item("complemento"), Dtx.Rows(I).Item("id_pizza_master"), Dtx.Rows(I).Item("pizza_master"), Dtx.Rows(I).Item("borda"), Dtx.Rows(I).Item("finalizado"), Dtx.Rows(I).Item("nome_operador"), Dtx.Rows(I).Item("datahora_pedido"), Dtx.Rows(I).Item("numero_caixa"), Dtx.Rows(I).Item("local_impressao"))
                    Next
                Else
                    txttaxa.Enabled = True
                End If
            End If

            If IsNumeric(txttaxa.Text) = False Then
                txttaxa.Text = "0,00"
            End If

            grdControlVendidos.DataSource = Dt
            grdViewVendidos.BestFitColumns()

            lbltotalprodutos.Text = FormataMoedaBrasil2CasasDecimais(DblTotalProdutos)
            lblacrescimo.Text = FormataMoedaBrasil2CasasDecimais(DblTotalAcrescimo)
            lbldesconto.Text = FormataMoedaBrasil2CasasDecimais(DblTotalDesconto)

            If TipoCobrancaDelivery = "Porcentagem" Then
                lbltaxa.Text = FormataMoedaBrasil2CasasDecimais(DblTotalTaxa)
                txttaxa.Text = FormataMoedaBrasil2CasasDecimais(lbltaxa.Text)
                GravaDadosCliente()
            Else
                lbltaxa.Text = FormataMoedaBrasil2CasasDecimais(txttaxa.Text)
            End If


            If IsNumeric(txttaxa.Text) = False Then
                txttaxa.Text = "0"
            End If

            lbltotal.Text = FormataMoedaBrasil2CasasDecimais(DblTotalProdutos + DblTotalAcrescimo + CDbl(txttaxa.Text) - DblTotalDesconto)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ObsHistorico()
        Try
            AbreObservacao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub MontaPizza()
        Try
            If IsNumeric(StrCodigoClienteDelivery) = False Then
                GravaDadosCliente()
                If IsNumeric(StrCodigoClienteDelivery) = False Then
                    Exit Sub
                End If
            End If

            If RibbonPageGroup13.Visible = False Then
                Exit Sub
            End If

            If IsNumeric(lblnumeropedido.Caption) = False Then
                lblnumeropedido.Caption = GeraNumeroCupomVenda()
            End If

            If System.Windows.Forms.Application.OpenForms().OfType(Of frm_pizza).Count > 0 Then
                Exit Sub
            End If

            If IsNothing(frm_pizza) = False Then

            End If

            frm_pizza.ShowDialog()
            CarregaProdutosVendidos()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExpedicaoEntrega()
        Try
            If IsNumeric(lblnumeropedido.Caption) = True Then
                If VendasDeliveryExisteProdutosPendentes(lblnumeropedido.Caption) = True Then
                    MsgBox("Necessário informar a forma de pagamento,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
            End If
            frm_delivery_expedicao.ShowDialog()
            NovaVenda()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
