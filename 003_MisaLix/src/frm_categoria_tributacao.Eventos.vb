' Code-behind for a tax-category form that validates what the user entered and copies it into the
' GrupoFiscal object, then wires keyboard shortcuts, toolbar buttons, grid navigation and combo
' changes to routines kept elsewhere in the partial class. GravaVariaveisClasse is the gate. It
' checks the main combos first, then the NF-e-only CFOP, nature-of-operation and interstate rules,
' and stops at the first failure with a message box and False. Only when every check passes does
' it fill GrupoFiscal, reading values from this form and from the companion forms
' formIcmsCupomFiscal, formIpiAliquota, formPisCupomFiscalAliquota, formCofinsAliquota,
' formBcIcms, formBcPis and formBcCofins. Load runs the setup routines in a fixed sequence.
' Switching the document-type options re-runs the type selection and the list load, then clears
' the category text.
Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"
    Private Function GravaVariaveisClasse() As Boolean

        ' Any exception raised while reading or converting the fields is logged and turned into a
        ' False return, so the caller sees it the same way as a failed validation.
        Try

            ' An empty-string test only, so a category made of spaces passes. Only this check
            ' moves the focus back to the offending control.
            If Me.cmbCategoria.Text = "" Then
                MsgBox("Informe a descrição da categoria do imposto,operação cancelada!", vbCritical, "Gw")
                Me.cmbCategoria.Focus()
                Return False
            End If

            If Me.cmbOrigem.Text = "" Then
                MsgBox("Estado de origem não foi informado,operação cancelada!", vbCritical, "Gw")
                Return False
            End If

            If Me.cmbDestino.Text = "" Then
                MsgBox("Estado de destino não foi informado!", vbCritical, "Gw")
                Return False
            End If

            If Me.cmbIcms.Text = "" Then 'icms
                MsgBox("Necessário informar o grupo icms,operação cancelada!", vbCritical, "Gw")
                Return False
            End If

            If Me.cmbPis.Text = "" Then 'pis
                MsgBox("Necessário informar o grupo do pis,operação cancelada!", vbCritical, "Gw")
                Return False
            End If

            If Me.cmbCofins.Text = "" Then 'cofins
                MsgBox("Necessário informar o grupo do cofins,operação cancelada!", vbCritical, "Gw")
                Return False
            End If


            'Necessário informar cfop dentro do estado e fora do estado
            If Me.optNFe.Checked = True Then
                ' The CFOP, nature-of-operation and interstate checks run only when the NF-e
                ' option is checked. With NFCe/SAT selected they are all skipped and the values
                ' are copied unchecked.
                If Not IsNumeric(formIcmsCupomFiscal.cmbCfopDentro.Text) = True Then
                    MsgBox("Necessário informar o cfop dentro do estado,operação cancelada!", vbCritical, "Gw")
                    Return False
                End If

                'cfop dentro do estado deve existir na tabela
                cfop = New cls_Cfop
                ' A single cls_Cfop instance serves both the inside-state and the optional
                ' outside-state lookup. It is set to Nothing before every return in this block and
                ' after it.
                If cfop.ConsultaCfop(formIcmsCupomFiscal.cmbCfopDentro.Text) <> True Then
                    cfop = Nothing
                    MsgBox("Cfop dentro do estado não esta cadastrado,operação cancelada!", vbCritical, "Gw")
                    Return False
                End If

                'cfop fora do estado é opcional
                If IsNumeric(formIcmsCupomFiscal.cmbCfopFora.Text) Then
                    If cfop.ConsultaCfop(formIcmsCupomFiscal.cmbCfopFora.Text) <> True Then
                        cfop = Nothing
                        MsgBox("Cfop fora do estado não esta cadastrado,operação cancelada!", vbCritical, "Gw")
                        Return False
                    End If
                End If
                cfop = Nothing

                'natureza de operação
                If formIcmsCupomFiscal.cmbNaturezaOperacao.Text = "" Then
                    MsgBox("Necessário informar a natureza da operação,operação cancelada!", vbCritical, "Gw")
                    Return False
                End If


                If chkInterEstadual.Checked = True Then

                    If chkInterEstadual.Checked Then

                        ' The IsNumeric gate lets the comparisons below convert the text to a
                        ' number without failing.
                        If Not IsNumeric(txtInterEstadualAliquotaInterna.Text) Then
                            MsgBox("Necessário infomar a aliquota interna da uf de destino!", vbCritical, "Gw")
                            Return False
                        End If

                    End If

                    ' The text is converted to a number and compared with zero, so "0" or "-1" is
                    ' rejected even though it is numeric.
                    If txtInterEstadualAliquotaInterna.Text <= 0 Then
                        MsgBox("Necessário infomar a aliquota interna da uf de destino!", vbCritical, "Gw")
                        Return False
                    End If

                    If cboInterEstadualAliquotaEnvolvida.Text = "" Then

                        MsgBox("Necessário informar a aliquota envolvida!", vbCritical, "Gw")
                        Return False
                    End If

                    If cboInterEstadualAliquotaProvisoria.Text = "" Then
                        MsgBox("Necessário informar o percentual provisório!", vbCritical, "Gw")
                        Return False
                    End If

                    ' The rate stays 0 when the combo text matches none of the three exact
                    ' captions. In that case the comparison below cannot reject anything beyond
                    ' the positive-rate rule above.
                    Dim AliquotaEnvolvida As Double = 0

                    ' The match is on the full caption text, so any change to the combo items'
                    ' wording must be mirrored in these Case strings.
                    Select Case cboInterEstadualAliquotaEnvolvida.Text

                        Case "4% alíquota interestadual para produtos importados"
                            AliquotaEnvolvida = 4

                        Case "7% para os Estados de origem do Sul e Sudeste (exceto ES),destinado para os Estados do Norte, Nordeste, Centro-Oeste e Espírito Santo"
                            AliquotaEnvolvida = 7

                        Case "12% para os demais casos"
                            AliquotaEnvolvida = 12

                    End Select

                    ' Example: with the "12% para os demais casos" caption, AliquotaEnvolvida is
                    ' 12. An internal rate typed as "10" gives 10 < 12 and is rejected, while "18"
                    ' passes.
                    If txtInterEstadualAliquotaInterna.Text < AliquotaEnvolvida Then
                        MsgBox("A aliquota interna do destino é inferior a aliquota envolvida!", vbCritical, "Gw")
                        Return False
                    End If

                End If


            End If

            ' The document model comes only from the NFCe/SAT option. Anything other than that
            ' option checked is stored as NFE.
            If optNFCeSat.Checked = True Then
                GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFCE 'NFCe/Sat
            Else
                GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE 'Nfe
            End If

            ' These interstate fields are copied whether or not the interstate box is checked or
            ' NF-e is selected. A non-numeric rate becomes 0, and the two combo texts are stored
            ' verbatim, possibly empty.
            GrupoFiscal.InterEstadual = chkInterEstadual.Checked
            ' IIf evaluates both branches and returns Object, so the text value is converted on
            ' assignment to the property. Example: an empty FCP box stores 0, and "2" stores the
            ' text "2".
            GrupoFiscal.InterEstadualFCP = IIf(IsNumeric(txtInterEstadualAliquotaPobreza.Text), txtInterEstadualAliquotaPobreza.Text, 0)
            GrupoFiscal.InterEstadualAliquotaDestino = IIf(IsNumeric(txtInterEstadualAliquotaInterna.Text), txtInterEstadualAliquotaInterna.Text, 0)
            GrupoFiscal.InterEstadualAliquotaEnvolvida = cboInterEstadualAliquotaEnvolvida.Text
            GrupoFiscal.InterEstadualAliquotaProvisoria = cboInterEstadualAliquotaProvisoria.Text

            'grupo da operação
            GrupoFiscal.CfopDentro = formIcmsCupomFiscal.cmbCfopDentro.Text
            GrupoFiscal.CfopFora = formIcmsCupomFiscal.cmbCfopFora.Text
            GrupoFiscal.NaturezaOperacao = formIcmsCupomFiscal.cmbNaturezaOperacao.Text

            'grupo IPI
            GrupoFiscal.GrupoIPI = cmbIPI.Text
            ' The IPI rate falls back to 0 when its box is not numeric. The ICMS, PIS and COFINS
            ' rates on the lines below are assigned without that fallback.
            GrupoFiscal.AliquotaIPI = IIf(IsNumeric(formIpiAliquota.txtAliquota.Text), formIpiAliquota.txtAliquota.Text, 0)

            'grupo icms
            GrupoFiscal.MensagemGrupoIcms = Trim(Replace(formIcmsCupomFiscal.txtMsgIcms.Text, "'", ""))
            GrupoFiscal.GrupoIcms = cmbIcms.Text
            GrupoFiscal.Diferimento = IIf(IsNumeric(formIcmsCupomFiscal.txtDiferimento.Text), formIcmsCupomFiscal.txtDiferimento.Text, 0)
            GrupoFiscal.AliquotaIcms = formIcmsCupomFiscal.txtAliquota.Text
            GrupoFiscal.AliquotaReducaoBC = IIf(IsNumeric(formIcmsCupomFiscal.txtPercentualReducaoBc.Text), formIcmsCupomFiscal.txtPercentualReducaoBc.Text, 0)
            GrupoFiscal.MotivoDesoneracao = formIcmsCupomFiscal.cmbDesoneracao.Text

            'pis
            GrupoFiscal.GrupoPis = Me.cmbPis.Text
            GrupoFiscal.AliquotaPis = formPisCupomFiscalAliquota.txtAliquota.Text

            'confins
            GrupoFiscal.Grupocofins = Me.cmbCofins.Text
            GrupoFiscal.AliquotaCofins = formCofinsAliquota.txtAliquota.Text

            'segmento/origem/destino/idloja
            GrupoFiscal.TituloCategoria = cmbCategoria.Text
            ' The store id comes from Idloja rather than from any control on the form.
            GrupoFiscal.IdLojaCadastro = Idloja
            GrupoFiscal.EstadoOrigem = Me.cmbOrigem.Text
            GrupoFiscal.EstadoDestino = Me.cmbDestino.Text

            'CST csosn 500/ICMS ST
            GrupoFiscal.Icms00pMVAST = IIf(IsNumeric(formIcmsCupomFiscal.txtpMVAST.Text), formIcmsCupomFiscal.txtpMVAST.Text, 0)
            GrupoFiscal.Icms00pRedBCST = IIf(IsNumeric(formIcmsCupomFiscal.txtpRedBCST.Text), formIcmsCupomFiscal.txtpRedBCST.Text, 0)
            GrupoFiscal.Icms00pICMSST = IIf(IsNumeric(formIcmsCupomFiscal.txtpICMSST.Text), formIcmsCupomFiscal.txtpICMSST.Text, 0)

            'base calculo icms
            GrupoFiscal.BcIcmsAcrescimo = formBcIcms.chkAcrescimo.Checked
            GrupoFiscal.BcIcmsFrete = formBcIcms.chkFrete.Checked
            GrupoFiscal.BcIcmsIpi = formBcIcms.chkIPI.Checked
            GrupoFiscal.BcIcmsSeguro = formBcIcms.chkSeguro.Checked

            'base calculo pis
            GrupoFiscal.BcPisAcrescimo = formBcPis.chkAcrescimo.Checked
            GrupoFiscal.BcPisFrete = formBcPis.chkFrete.Checked
            GrupoFiscal.BcPisIpi = formBcPis.chkIPI.Checked
            GrupoFiscal.BcPisSeguro = formBcPis.chkSeguro.Checked

            'base calculo cofins
            GrupoFiscal.BcCofinsAcrescimo = formBcCofins.chkAcrescimo.Checked
            GrupoFiscal.BcCofinsFrete = formBcCofins.chkFrete.Checked
            GrupoFiscal.BcCofinsSeguro = formBcCofins.chkSeguro.Checked
            GrupoFiscal.BcConfinsIpi = formBcCofins.chkIPI.Checked

            Return True

        Catch ex As Exception
            ' Err.Number and Err.Description reflect the caught exception, and Nothing fills the
            ' third argument.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

#End Region

    ''' <summary>
    ''' The order of these calls is kept. The interstate data and field states, regime, reset, state
    ''' combos and grid columns are set up before the list is loaded and the document type is
    ''' selected.
    ''' </summary>
    Private Sub frm_categoria_tributacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DadosInterEstadual()
        DesabilitaCamposInterEstadual()
        CarregaRegimeTributarioCadastrado()
        NovoForm()
        CarregaEstadosComboForm()
        CriaColunasListagem()
        CarregaListaGrupoFiscal()
        SelecinaTipoDocumentoFiscal()
        lblEmpresa.Caption = NomeFantasia
    End Sub

    ''' <summary>
    ''' F3, F5, F8 and Esc reuse the same routines as the New, Save, Delete and Back toolbar
    ''' buttons, so both paths behave alike.
    ''' </summary>
    Private Sub frm_categoria_tributacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If

        If e.KeyCode = Keys.F5 Then
            SalvarGrupoFiscal()
        End If

        If e.KeyCode = Keys.F8 Then 'click sobre o botão excluir
            ExcluirGrupoFiscal()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If
    End Sub


    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub cmbIcms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIcms.SelectedIndexChanged
        CarregaCamposIcmsDocumentoSelecionado()
    End Sub

    Private Sub optNFCeSat_CheckedChanged(sender As Object, e As EventArgs) Handles optNFCeSat.CheckedChanged
        ' The type is selected before the list is reloaded. The category text is cleared
        ' afterwards, so no category typed or picked under the previous document type stays in the
        ' box.
        SelecinaTipoDocumentoFiscal()
        CarregaListaGrupoFiscal()
        cmbCategoria.Text = ""
    End Sub

    Private Sub optNFe_CheckedChanged(sender As Object, e As EventArgs) Handles optNFe.CheckedChanged
        SelecinaTipoDocumentoFiscal()
        CarregaListaGrupoFiscal()
        cmbCategoria.Text = ""
    End Sub

    Private Sub cmbPis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPis.SelectedIndexChanged
        CarregaCamposPisDocumentoSelecionado()
    End Sub

    Private Sub cmbCofins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCofins.SelectedIndexChanged
        CarregaCamposCofinsDocumentoSelecionado()
    End Sub

    Private Sub btnSalvar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalvar.ItemClick
        SalvarGrupoFiscal()
    End Sub

    Private Sub grdControlImposto_Click(sender As Object, e As EventArgs) Handles grdControlImposto.Click
        ' The grid click passes True, while a category combo change passes False, so the two entry
        ' points load the form through different branches of CarregaDadosForm.
        CarregaDadosForm(True)
    End Sub

    Private Sub grdControlImposto_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlImposto.KeyUp
        ' Only Up and Down arrows reload the form, on KeyUp after the grid row has moved. Other
        ' keys leave the form as it is.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosForm(True)
        End If
    End Sub

    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        CarregaDadosForm(False)
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirGrupoFiscal()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltarTela()
    End Sub

    Private Sub cmbIPI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIPI.SelectedIndexChanged
        CarregaCamposIpiSelecionado()
    End Sub

    Private Sub chkInterEstadual_CheckedChanged(sender As Object, e As EventArgs) Handles chkInterEstadual.CheckedChanged
        DesabilitaCamposInterEstadual()
    End Sub

    Private Sub txtInterEstadualAliquotaPobreza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInterEstadualAliquotaPobreza.KeyPress
        ' The returned character replaces the one typed, which lets ValidaValorMonetarioDigitacao
        ' alter or drop the keystroke based on the current text.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtInterEstadualAliquotaPobreza.Text)
    End Sub

    Private Sub txtInterEstadualAliquotaInterna_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInterEstadualAliquotaInterna.KeyPress
        ' Same filtering as the FCP box. It keeps typing in this field in line with the numeric
        ' checks GravaVariaveisClasse applies to it.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtInterEstadualAliquotaInterna.Text)
    End Sub

End Class
