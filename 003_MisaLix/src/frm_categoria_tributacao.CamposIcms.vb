' Rebuilds the ICMS area of the tax-category form to match the ICMS situation chosen in cmbIcms.
' The single routine first empties both host panels, hides every optional layout item of
' formIcmsCupomFiscal and blanks its inputs and the formBcIcms check boxes, so each call starts
' from the same state whatever was shown before. It then matches the exact text of cmbIcms and,
' per code, nests formBcIcms inside formIcmsCupomFiscal.painelBC, places formIcmsCupomFiscal into
' pnlICMS and reveals only the items that code uses. The document-type options optNFe and
' optNFCeSat further limit what is loaded or shown.
Imports MisaLix.Servicos
Imports MisaLix.Servicos.EnumTipoDocumentoServico
Imports DevExpress.XtraLayout.Utils

Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads cmbIcms, optNFe and optNFCeSat, so those must already hold the wanted values when this
    ''' is called; the method changes only control layout and control values.
    ''' </summary>
    Private Sub CarregaCamposIcmsDocumentoSelecionado()
        Try

            ' Both containers are emptied before anything is loaded, so a code that loads nothing
            ' (the Partilha/Repasse entries, or an NFe-only Simples code with another document
            ' type) leaves pnlICMS blank instead of still showing the previous code's fields.
            Me.pnlICMS.Controls.Clear()
            formIcmsCupomFiscal.painelBC.Controls.Clear()

            ' Every optional item starts hidden and each Case below switches on only the ones its
            ' code needs, so a new optional field must also be hidden here or it will stay visible
            ' for codes that do not use it.
            formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lciPercentualReducaoBC.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lciDiferimento.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lciComboMotivoDesoneracao.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Never
            formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Never

            ' Code 201 renames the rate field, so its designer caption is put back here.
            formIcmsCupomFiscal.lciAliquotaImposto.Text = "Aliquota Imposto"

            'Obter Todos os Valores do Formulário e Definir Valores Padrões
            formIcmsCupomFiscal.txtMsgIcms.Text = ""
            ' Values are wiped on every call, so switching to another code and back discards
            ' whatever the user typed for the earlier one.
            formIcmsCupomFiscal.txtAliquota.Text = ""
            formIcmsCupomFiscal.txtPercentualReducaoBc.Text = ""
            formIcmsCupomFiscal.txtDiferimento.Text = ""
            formIcmsCupomFiscal.txtpMVAST.Text = ""
            formIcmsCupomFiscal.txtpRedBCST.Text = ""
            formIcmsCupomFiscal.txtpICMSST.Text = ""

            ' The base-of-calculation check boxes are reset even for codes that never load
            ' formBcIcms, so no flag from an earlier code lingers unseen.
            formBcIcms.chkAcrescimo.Checked = False
            formBcIcms.chkFrete.Checked = False
            formBcIcms.chkIPI.Checked = False
            formBcIcms.chkSeguro.Checked = False

            ' Visibility of the group box persists between calls, so it is set in both directions;
            ' for NFCe/SAT it is hidden even though the cases below may still nest formBcIcms into
            ' painelBC.
            If optNFCeSat.Checked = True Then
                formBcIcms.grupoBc.Visible = False
            Else
                formBcIcms.grupoBc.Visible = True
            End If


            ' Matching is on the full display text, so any change to the wording of a combo item
            ' must be copied here exactly, or the selection runs no branch and the panels stay
            ' empty.
            Select Case cmbIcms.Text

                Case "00=Tributada integralmente"

                    ' formBcIcms is nested into the sub-form's painelBC before the sub-form goes
                    ' into pnlICMS; codes that skip this first call leave painelBC empty, with no
                    ' base-of-calculation options.
                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    ' This is the only case that sets LayoutControlGroup1; no other path in this
                    ' routine touches it.
                    formIcmsCupomFiscal.LayoutControlGroup1.Visibility = LayoutVisibility.Always

                ' The substitution codes 10, 30, 70, 201, 202 and 203 each reveal the three ST
                ' fields pMVAST, pRedBCST and pICMSST.
                Case "10=Tributada e com cobrança do ICMS por substituição tributária"

                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always


                ' Codes with a base reduction (20, 51 and 70) show the reduction percentage; 20
                ' and 70 also show the exemption-reason combo.
                Case "20=Com redução de base de cálculo"

                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.txtPercentualReducaoBc.Text = ""

                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciPercentualReducaoBC.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciComboMotivoDesoneracao.Visibility = LayoutVisibility.Always

                ' Code 30 loads the base panel but leaves the rate and message items hidden, so
                ' only the ST fields and the exemption-reason combo appear.
                Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"

                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""

                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always

                    formIcmsCupomFiscal.lciComboMotivoDesoneracao.Visibility = LayoutVisibility.Always

                ' Codes 40, 41 and 50 share one branch and skip formBcIcms, so only the message
                ' field is offered.
                Case "40=Isenta", "41=Não tributada", "50=Suspensão"

                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never

                ' This is the only code that shows lciDiferimento, next to the rate, message and
                ' reduction items.
                Case "51=Diferimento"

                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.txtPercentualReducaoBc.Text = ""

                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciPercentualReducaoBC.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciDiferimento.Visibility = LayoutVisibility.Always

                ' Laid out the same way as 40/41/50: no base panel, message only.
                Case "60=ICMS cobrado anteriormente por substituição tributária"

                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never

                ' Code 70 combines the layouts of 10 and 20: rate, ST fields, reduction
                ' percentage, message and exemption-reason combo.
                Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"

                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.txtPercentualReducaoBc.Text = ""

                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciPercentualReducaoBC.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciComboMotivoDesoneracao.Visibility = LayoutVisibility.Always

                ' Same layout as 60: no base panel, rate hidden, message shown.
                Case "90=Outros"

                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never

                ' These three entries match but run no statements, so after the reset at the top
                ' pnlICMS stays empty for them.
                Case "Partilha 10=Tributada e com cobrança do ICMS por substituição tributária", _
                    "Partilha 90=Outros", _
                    "Repasse 41=Não Tributado"

                ' Code 101 is loaded for every document type; the message item is added only for
                ' NFe, and for NFCe/SAT the check after the Select would hide it anyway.
                Case "101=Tributada pelo Simples Nacional com permissão de crédito"
                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    If optNFe.Checked = True Then
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If

                ' Codes 102, 103, 300, 400 and 500 load anything only when optNFe is checked; with
                ' any other document type the panel stays blank.
                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"
                    If optNFe.Checked = True Then
                        CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If


                Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"
                    If optNFe.Checked = True Then
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If


                ' Of the three Simples substitution codes only 201 shows the rate item; 202 and
                ' 203 keep it hidden.
                Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Text = "Aliquota de Crédito"
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always


                Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always


                ' This case string is written as "203- " with a hyphen rather than "203=", so the
                ' combo item must carry that same text to reach this branch.
                Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                    CarregaPainelControl(formIcmsCupomFiscal.painelBC, formBcIcms)
                    CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                    formIcmsCupomFiscal.txtAliquota.Text = ""
                    formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                    formIcmsCupomFiscal.lcipMVAST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipRedBCST.Visibility = LayoutVisibility.Always
                    formIcmsCupomFiscal.lcipICMSST.Visibility = LayoutVisibility.Always


                Case "300=Imune"
                    If optNFe.Checked = True Then
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If

                Case "400=Não tributada pelo Simples Nacional"
                    If optNFe.Checked = True Then
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If

                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                    If optNFe.Checked = True Then
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If

                ' Code 900 is the only branch that lays out NFCe/SAT differently from other
                ' document types: there the rate item is shown and the typed rate is not cleared
                ' again, while other document types get the message item and no rate.
                Case "900=Outros"
                    If optNFCeSat.Checked = True Then
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Always
                    Else
                        CarregaPainelControl(Me.pnlICMS, formIcmsCupomFiscal)

                        formIcmsCupomFiscal.txtAliquota.Text = ""
                        formIcmsCupomFiscal.lciAliquotaImposto.Visibility = LayoutVisibility.Never
                        formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Always
                    End If

            End Select

            ' Runs after the Select so it overrides any case that turned the message item on: with
            ' NFCe/SAT the ICMS message field is never visible.
            If optNFCeSat.Checked = True Then
                formIcmsCupomFiscal.lciCampoMsg.Visibility = LayoutVisibility.Never
            End If

        Catch ex As Exception
            ' Any exception during the rebuild is passed by error number and description to
            ' MdErroGeral.GravaErroGeral and not rethrown, so the form can be left part-way, for
            ' example with the panels cleared but nothing loaded.
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
