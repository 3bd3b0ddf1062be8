' Fills and resets the purchase invoice entry form. NovoForm clears every field, replaces the
' shared NotaFiscal object and reloads the pending invoice and order lists. CarregaInformacoesNfe
' reads one invoice by control number into the header, totals, product grid and installment list.
' ConsultaFornecedor fills the supplier fields from the shared Fornecedor object, and
' LimpaCamposLancamento clears only the product line inputs. NotaFiscal must already exist before
' the loaders run, because each one sets properties on it before querying.
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors

Partial Public Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs only when the control number is numeric. Store and control number are set on NotaFiscal
    ''' first because both queries read them. The product grid and installment list load even when
    ''' the header query returns no rows.
    ''' </summary>
    Private Sub CarregaInformacoesNfe()
        Try
            'consiste
            If IsNumeric(txtNumeroControle.Text) Then
                NotaFiscal.IdLojaCadastro = mdllicenca.Idloja
                NotaFiscal.NumeroControle = txtNumeroControle.Text
                Dim Consulta As New DataTable
                Consulta = NotaFiscal.CarregaInformacaoComprasEntrada

                ' Only the first row is read. With no rows, the header and totals fields keep
                ' whatever they held before.
                If Consulta.Rows.Count > 0 Then
                    txtNumeroNotaFiscal.Text = Consulta.Rows(0)("nfe_numero")
                    ' Only the string "1" checks the box. For example, "0", "2" or "S" all leave
                    ' it unchecked.
                    chkBonificada.Checked = IIf(Consulta.Rows(0)("bonificada") = "1", True, False)
                    txtModeloNf.Text = Consulta.Rows(0)("modulo")
                    txtSerieNf.Text = Consulta.Rows(0)("serie")
                    dtpEmissao.EditValue = Consulta.Rows(0)("data_base")

                    ' These supplier plan values come from the invoice record. A later call to
                    ' ConsultaFornecedor overwrites them with the supplier's own expense plans.
                    txtCodigoFornecedor.Text = Consulta.Rows(0)("codigo_fornecedor")
                    txtPlanoConta1Fornecedor.Text = Consulta.Rows(0)("plano1")
                    txtPlanoConta2Fornecedor.Text = Consulta.Rows(0)("plano2")
                    txtPlanoConta3Fornecedor.Text = Consulta.Rows(0)("plano3")
                    txtPlanoConta4Fornecedor.Text = Consulta.Rows(0)("plano4")


                    ' Each ICMSTot total goes through the same two-decimal Brazilian currency
                    ' formatting, so the boxes match the "0,00" style that NovoForm sets.
                    txtValorProduto.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vProd"))
                    txtValorSt.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vST"))
                    txtValorFrete.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vFrete"))
                    txtValorSeguro.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vSeg"))
                    txtValorDesconto.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vDesc"))
                    txtValorAcrescimo.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vOutro"))
                    txtValorNfe.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vNF"))
                    txtValorIPI.Text = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Consulta.Rows(0)("ICMSTot_vIPI"))
                End If

                grdControlProdutos.DataSource = NotaFiscal.CarregaInformacaoComprasProdutos
                grdViewProdutos.BestFitColumns()

                CarregaInformacaoFaturaLista()

                ' The caption takes its value from txtValorNfe.Text. If no header row was found
                ' right after NovoForm, it reads "(R$ 0,00 )".
                LayoutControlGroup6.Text = "Duplicatas nota fiscal Valor da Nota Fiscal (R$ " & txtValorNfe.Text & " )"
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so the form can be left partly filled.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears only the product line inputs. The invoice header, totals and grids stay untouched, so
    ''' the next item can be entered on the same invoice.
    ''' </summary>
    Private Sub LimpaCamposLancamento()
        Try
            ' Emptying idLancamentoProduto along with the fields keeps the previous line's id from
            ' carrying into the next entry.
            idLancamentoProduto = ""
            txtCodigoProduto.Text = ""
            txtDescricaoProduto.Text = ""
            txtValorUnitario.Text = ""
            txtQtd.Text = ""
            txtAcrescimo.Text = ""
            txtDescontoProduto.Text = ""
            txtFator.Text = ""
            txtTotalProduto.Text = ""
            txtGrupo.Text = ""
            txtSubGrupo.Text = ""
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""
            ' Focus returns to the product code so entry can continue from the keyboard.
            txtCodigoProduto.Select()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the whole form to a blank invoice and reloads the pending lists.
    ''' </summary>
    Private Sub NovoForm()
        Try
            lblEmpresa.Caption = mdllicenca.NomeFantasia


            ' Totals are unlocked and zeroed with a comma decimal, matching the Brazilian format
            ' used when an invoice is loaded.
            txtValorIPI.Properties.ReadOnly = False
            txtValorSt.Properties.ReadOnly = False
            txtValorFrete.Properties.ReadOnly = False
            txtValorSeguro.Properties.ReadOnly = False
            txtValorAcrescimo.Properties.ReadOnly = False
            txtValorDesconto.Properties.ReadOnly = False
            txtValorIPI.Text = "0,00"
            txtValorProduto.Text = "0,00"
            txtValorSt.Text = "0,00"
            txtValorFrete.Text = "0,00"
            txtValorSeguro.Text = "0,00"
            txtValorDesconto.Text = "0,00"
            txtValorAcrescimo.Text = "0,00"
            txtValorNfe.Text = "0,00"

            ' A fresh cls_entrada_nota instance drops any store, control number or state left from
            ' the previous invoice. CarregaNfePendente and the list loaders below run after this
            ' line, so they work on the new object.
            NotaFiscal = Nothing
            NotaFiscal = New cls_entrada_nota

            idLancamentoProduto = ""


            txtValorUnitario.Enabled = True
            txtQtd.Enabled = True
            txtAcrescimo.Enabled = True
            txtDescontoProduto.Enabled = True
            txtNumeroPedido.Enabled = True

            LayoutControlGroup6.Text = "Duplicatas nota fiscal"
            txtNumeroDupliacata.Text = ""
            dtpVencimento.EditValue = DateTime.Now.Date
            txtValorDupliacata.Text = ""
            grdControlDupliacata.DataSource = Nothing


            chkEstoque.Checked = False
            txtNumeroPedido.Text = ""
            txtNumeroControle.Text = ""
            txtNumeroNotaFiscal.Text = ""
            txtModeloNf.Text = ""
            txtSerieNf.Text = ""
            chkBonificada.Checked = False
            dtpEmissao.EditValue = DateTime.Now.Date

            txtCodigoFornecedor.Text = ""
            txtFantasiaFornecedor.Text = ""
            txtRazaoFornecedor.Text = ""
            txtCnpjFornecedor.Text = ""
            txtPlanoConta1Fornecedor.Text = ""
            txtPlanoConta2Fornecedor.Text = ""
            txtPlanoConta3Fornecedor.Text = ""
            txtPlanoConta4Fornecedor.Text = ""

            ' ImportacaoXml goes back to False, so a new invoice starts as not imported.
            ImportacaoXml = False

            grdControlProdutos.DataSource = Nothing
            txtCodigoProduto.Text = ""
            txtDescricaoProduto.Text = ""
            txtValorUnitario.Text = ""
            txtQtd.Text = ""
            txtAcrescimo.Text = ""
            txtDescontoProduto.Text = ""
            txtFator.Text = ""
            txtTotalProduto.Text = ""
            txtGrupo.Text = ""
            txtSubGrupo.Text = ""
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""

            DesabilitaCampos(True)

            ' These loads follow the field reset and the new NotaFiscal. Moving them earlier would
            ' let them read stale state.
            CarregaNfePendente()

            Aba_EntradaNota.Show()
            Aba_Produtos.Show()

            CarregaListaNfePendente()
            CarregaListaPedidosPendentes()
            CarregaListaPedidosPendentesProduto()
            txtNumeroNotaFiscal.Select()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The store id is set before the query, so the grid lists only pending invoices for the
    ''' licensed store.
    ''' </summary>
    Private Sub CarregaListaNfePendente()
        Try
            NotaFiscal.IdLojaCadastro = mdllicenca.Idloja
            grdControlNfPendente.DataSource = NotaFiscal.CarregaListaNfePendente()
            grdViewNfPendente.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the supplier only for a numeric code. Anything else, including empty text, clears
    ''' every supplier field except the code box itself.
    ''' </summary>
    Function ConsultaFornecedor()

        Try

            If IsNumeric(txtCodigoFornecedor.Text) Then

                ' The code is passed to Fornecedor before CarregaInformacoesFornecedores, which
                ' loads the properties copied below.
                Fornecedor.CodigoFornecedor = txtCodigoFornecedor.Text
                Fornecedor.CarregaInformacoesFornecedores()
                txtFantasiaFornecedor.Text = Fornecedor.Nome
                txtRazaoFornecedor.Text = Fornecedor.RazaoSocial
                txtPlanoConta1Fornecedor.Text = Fornecedor.Plano1Despesas
                txtPlanoConta2Fornecedor.Text = Fornecedor.Plano2Despesas
                txtPlanoConta3Fornecedor.Text = Fornecedor.Plano3Despesas
                txtPlanoConta4Fornecedor.Text = Fornecedor.Plano4Despesas
                txtCnpjFornecedor.Text = Fornecedor.CnpjCpf
            Else

                txtCnpjFornecedor.Text = ""
                txtFantasiaFornecedor.Text = ""
                txtRazaoFornecedor.Text = ""
                txtPlanoConta1Fornecedor.Text = ""
                txtPlanoConta2Fornecedor.Text = ""
                txtPlanoConta3Fornecedor.Text = ""
                txtPlanoConta4Fornecedor.Text = ""

            End If

        Catch ex As Exception
            ' Lookup failures are logged. The fields keep whatever values were set before the
            ' error.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function
#Region "Declaração dos controles"
#End Region
End Class
