' Rebuilds the tax-category screen for the chosen fiscal document type and embeds the right detail
' sub-forms for it. SelecinaTipoDocumentoFiscal drives the flow. It resets tab and state-combo
' defaults and refills the ICMS, IPI, PIS and COFINS code lists. It then branches on optNFCeSat to
' fix or free the origin and destination states and the CFOP fields. Last, it reloads the ICMS,
' PIS and COFINS detail panels. Sub-forms are placed into panels through CarregaPainelControl,
' which empties the panel first. Each routine catches its own errors and passes them to
' GravaErroGeral, so a failure can leave the screen part-way updated without raising to the
' caller.
Imports GwDllEstoque
Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The order matters: the combo lists are refilled before the detail panels are loaded at the
    ''' end, so the panels follow the current document type and whatever text the combos hold at
    ''' that moment.
    ''' </summary>
    Private Sub SelecinaTipoDocumentoFiscal()
        Try

            ' These defaults are applied on every call, so switching back from NFC-e/SAT to
            ' another document re-enables the destination state and restores the interstate tab in
            ' the Else branch below.
            xtbIpi.PageVisible = False
            xtbIss.PageVisible = False
            cmbOrigem.Enabled = False
            cmbDestino.Enabled = True
            abaIcmsInterestadual.PageVisible = False
            ' CarregaComboIcms reads optNFCeSat itself, so the ICMS list it builds matches the
            ' branch taken below.
            CarregaComboIcms()
            CarregaComboIPI()
            CarregaComboPis()
            CarregaComboCofins()
            ' For NFC-e/SAT both origin and destination are forced to the company's own state and
            ' locked, because neither combo is editable in this branch.
            If optNFCeSat.Checked = True Then
                xtbIpi.PageVisible = False
                cmbOrigem.Enabled = False
                cmbDestino.Enabled = False
                ' This inner Try shows a failure to resolve the state name in a message box. It
                ' then lets the method go on, so the CFOP fields are still hidden and the panels
                ' still load.
                Try
                    utilitarios = New cls_utilitarios
                    cmbOrigem.Text = utilitarios.CarregaNomeEstadoPelaUf(mdllicenca.EstadoEmpresa)
                    cmbDestino.Text = utilitarios.CarregaNomeEstadoPelaUf(mdllicenca.EstadoEmpresa)
                    ' The shared utilitarios field is released on both the success and the error
                    ' path, so no instance is kept between calls.
                    utilitarios = Nothing
                Catch ex As Exception
                    utilitarios = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                End Try
                ' NFC-e/SAT hides the inside-state CFOP, outside-state CFOP and operation-nature
                ' fields on the embedded ICMS sub-form. The Else branch shows them again.
                formIcmsCupomFiscal.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                formIcmsCupomFiscal.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                formIcmsCupomFiscal.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                abaIcmsInterestadual.PageVisible = True
                formIcmsCupomFiscal.lciCfopDentro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                formIcmsCupomFiscal.lciCfopFora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                formIcmsCupomFiscal.lciNaturezaOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
            CarregaCamposIcmsDocumentoSelecionado()
            CarregaCamposPisDocumentoSelecionado()
            CarregaCamposCofinsDocumentoSelecionado()
        Catch ex As Exception
            ' The outer handler logs through the Err object and passes Nothing instead of the
            ' exception.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fixed list of IPI codes in the same "code=description" form the other combos use.
    ''' This list does not depend on document type or tax regime.
    ''' </summary>
    Public Sub CarregaComboIPI()
        Try
            ' Clearing first keeps repeated calls from SelecinaTipoDocumentoFiscal from piling up
            ' duplicate entries.
            cmbIPI.Properties.Items.Clear()
            cmbIPI.Properties.Items.Add("00=Entrada com recuperação de crédito")
            cmbIPI.Properties.Items.Add("01=Entrada tributada com alíquota zero")
            cmbIPI.Properties.Items.Add("02=Entrada isenta")
            cmbIPI.Properties.Items.Add("03=Entrada não-tributada")
            cmbIPI.Properties.Items.Add("04=Entrada imune")
            cmbIPI.Properties.Items.Add("05=Entrada com suspensão")
            cmbIPI.Properties.Items.Add("49=Outras entradas")
            cmbIPI.Properties.Items.Add("50=Saída tributada")
            cmbIPI.Properties.Items.Add("51=Saída tributada com alíquota zero")
            cmbIPI.Properties.Items.Add("52=Saída isenta")
            cmbIPI.Properties.Items.Add("53=Saída não-tributada")
            cmbIPI.Properties.Items.Add("54=Saída imune")
            cmbIPI.Properties.Items.Add("55=Saída com suspensão")
            cmbIPI.Properties.Items.Add("99=Outras saídas")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Picks one of four ICMS code lists from two flags, optNFCeSat and RegimeSimplesNacional.
    ''' NFC-e/SAT with Simples Nacional gives 5 items (102, 300, 400, 500, 900). NFC-e/SAT under the
    ''' normal regime gives 7. Other documents give 10 under Simples Nacional and 11 under the
    ''' normal regime.
    ''' </summary>
    Private Sub CarregaComboIcms()
        Try
            cmbIcms.Properties.Items.Clear()
            If optNFCeSat.Checked = True Then
                ' Simples Nacional companies get the three-digit codes, while the normal regime
                ' gets the two-digit codes.
                If RegimeSimplesNacional = True Then
                    ' EMPERSA NO SIMPLES NACIONAL
                    cmbIcms.Properties.Items.Add("102=Tributada pelo Simples Nacional sem permissão de crédito")
                    cmbIcms.Properties.Items.Add("300=Imune")
                    cmbIcms.Properties.Items.Add("400=Não tributada pelo Simples Nacional")
                    cmbIcms.Properties.Items.Add("500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação")
                    cmbIcms.Properties.Items.Add("900=Outros")
                Else
                    cmbIcms.Properties.Items.Add("00=Tributada integralmente")
                    cmbIcms.Properties.Items.Add("20=Com redução de base de cálculo")
                    cmbIcms.Properties.Items.Add("40=Isenta")
                    cmbIcms.Properties.Items.Add("41=Não tributada")
                    cmbIcms.Properties.Items.Add("50=Suspensão")
                    cmbIcms.Properties.Items.Add("60=ICMS cobrado anteriormente por substituição tributária")
                    cmbIcms.Properties.Items.Add("90=Outros")
                End If

            Else
                ' The non-NFC-e lists are supersets of the NFC-e lists for the same regime. They
                ' add codes such as 101, 103 and 201–203 under Simples Nacional, and 10, 30, 51
                ' and 70 under the normal regime.
                If RegimeSimplesNacional = True Then
                    ' EMPERSA NO SIMPLES NACIONAL
                    cmbIcms.Properties.Items.Add("101=Tributada pelo Simples Nacional com permissão de crédito")
                    cmbIcms.Properties.Items.Add("102=Tributada pelo Simples Nacional sem permissão de crédito")
                    cmbIcms.Properties.Items.Add("103=Isenção do ICMS no Simples Nacional para faixa de receita bruta")
                    cmbIcms.Properties.Items.Add("201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição")
                    cmbIcms.Properties.Items.Add("202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária")
                    cmbIcms.Properties.Items.Add("203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária")
                    cmbIcms.Properties.Items.Add("300=Imune")
                    cmbIcms.Properties.Items.Add("400=Não tributada pelo Simples Nacional")
                    cmbIcms.Properties.Items.Add("500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação")
                    cmbIcms.Properties.Items.Add("900=Outros")
                Else
                    'EMPERSA NO REGIME NORMAL
                    cmbIcms.Properties.Items.Add("00=Tributada integralmente")
                    cmbIcms.Properties.Items.Add("10=Tributada e com cobrança do ICMS por substituição tributária")
                    cmbIcms.Properties.Items.Add("20=Com redução de base de cálculo")
                    cmbIcms.Properties.Items.Add("30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária")
                    cmbIcms.Properties.Items.Add("40=Isenta")
                    cmbIcms.Properties.Items.Add("41=Não tributada")
                    cmbIcms.Properties.Items.Add("50=Suspensão")
                    cmbIcms.Properties.Items.Add("51=Diferimento")
                    cmbIcms.Properties.Items.Add("60=ICMS cobrado anteriormente por substituição tributária")
                    cmbIcms.Properties.Items.Add("70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária")
                    cmbIcms.Properties.Items.Add("90=Outros")
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Resets the screen for a new entry. It blanks the interstate ICMS fields, the CFOP and nature
    ''' fields on the ICMS sub-form, and every code combo. It also empties the four detail panels,
    ''' and then moves focus to the category combo.
    ''' </summary>
    Private Sub NovoForm()
        Try
            Me.Enabled = True
            chkInterEstadual.Checked = False
            txtInterEstadualAliquotaInterna.Text = ""
            txtInterEstadualAliquotaPobreza.Text = ""
            cboInterEstadualAliquotaEnvolvida.Text = ""
            cboInterEstadualAliquotaProvisoria.Text = ""
            formIcmsCupomFiscal.cmbCfopDentro.Text = ""
            formIcmsCupomFiscal.cmbCfopFora.Text = ""
            formIcmsCupomFiscal.cmbNaturezaOperacao.Text = ""
            ' Emptying the panels removes any embedded sub-form. They come back only when
            ' CarregaPainelControl is called again.
            pnlICMS.Controls.Clear()
            pnlCofins.Controls.Clear()
            pnlPis.Controls.Clear()
            pnlIPI.Controls.Clear()
            cmbCategoria.Text = ""
            cmbIcms.Text = ""
            cmbPis.Text = ""
            cmbCofins.Text = ""
            cmbIPI.Text = ""
            cmbCategoria.Focus()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Embeds a Form inside a PanelControl. The panel is cleared first, so it holds at most one
    ''' embedded form, and the form is placed at offset (1,1) inside it.
    ''' </summary>
    Private Sub CarregaPainelControl(ByVal PainelBase As DevExpress.XtraEditors.PanelControl, ByVal FormularioBase As Form)
        Try
            PainelBase.Controls.Clear()
            ' A WinForms Form must stop being top-level before it can be added as a child control.
            ' Adding it while still top-level throws.
            FormularioBase.TopLevel = False
            PainelBase.Controls.Add(FormularioBase)
            FormularioBase.Left = 1
            FormularioBase.Top = 1
            FormularioBase.Show()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the PIS detail area from the selected PIS code. It clears the rate and
    ''' base-calculation options and hides the base group for NFC-e/SAT. It then nests the base form
    ''' inside the rate form, and shows the rate form in pnlPis only for certain codes.
    ''' </summary>
    Private Sub CarregaCamposPisDocumentoSelecionado()
        Try
            ' Clearing pnlPis first means every code without its own case body leaves the PIS
            ' panel empty.
            pnlPis.Controls.Clear()
            formPisCupomFiscalAliquota.txtAliquota.Text = ""
            formBcPis.chkAcrescimo.Checked = False
            formBcPis.chkFrete.Checked = False
            formBcPis.chkIPI.Checked = False
            formBcPis.chkSeguro.Checked = False
            If optNFCeSat.Checked = True Then
                'M,RGULARISACAO CST DE PIS PARA CUPOM FISCAL
                formBcPis.grupoBc.Visible = False
            Else
                formBcPis.grupoBc.Visible = True
            End If
            ' The base-calculation form is nested into the rate form for every code, so it is
            ' already in place whenever the rate form is shown.
            CarregaPainelControl(formPisCupomFiscalAliquota.painelPis, formBcPis)
            ' The match is on the full combo text, description included. A code such as "01" only
            ' opens the rate panel if the text equals the listed string exactly. Otherwise no case
            ' matches and the panel stays empty.
            Select Case cmbPis.Text
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))"
                    ' Example: choosing "01=..." embeds the rate form with a blank rate. Choosing
                    ' "06=..." falls into an empty case, so pnlPis stays empty.
                    CarregaPainelControl(pnlPis, formPisCupomFiscalAliquota)
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""
                Case "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"
                    CarregaPainelControl(pnlPis, formPisCupomFiscalAliquota)
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""
                Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"
                    CarregaPainelControl(pnlPis, formPisCupomFiscalAliquota)
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""
                ' Codes 04 and 06 through 98 have empty case bodies, so none of them shows a rate
                ' entry.
                Case "04=Operação Tributável (tributação monofásica (alíquota zero))"

                Case "05=Operação Tributável (Substituição Tributária)"
                    CarregaPainelControl(pnlPis, formPisCupomFiscalAliquota)
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""
                Case "06=Operação Tributável (alíquota zero)"

                Case "07=Operação Isenta da Contribuição"

                Case "08=Operação Sem Incidência da Contribuição"

                Case "09=Operação com Suspensão da Contribuição"

                Case "49=Outras Operações de Saída"

                Case "50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno"

                Case "51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno"

                Case "52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação"

                Case "53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno"

                Case "54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação"

                Case "55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação"

                Case "56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação"

                Case "60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno"

                Case "61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno"

                Case "62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação"

                Case "63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno"

                Case "64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação"

                Case "65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação"

                Case "66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação"

                Case "67=Crédito Presumido - Outras Operações"

                Case "70=Operação de Aquisição sem Direito a Crédito"

                Case "71=Operação de Aquisição com Isenção"

                Case "72=Operação de Aquisição com Suspensão"

                Case "73=Operação de Aquisição a Alíquota Zero"

                Case "74=Operação de Aquisição; sem Incidência da Contribuição"

                Case "75=Operação de Aquisição por Substituição Tributária"

                Case "98=Outras Operações de Entrada"

                ' Code 99 gets the same blank rate form as codes 01, 02, 03 and 05.
                Case "99=Outras Operações"
                    CarregaPainelControl(pnlPis, formPisCupomFiscalAliquota)
                    formPisCupomFiscalAliquota.txtAliquota.Text = ""

            End Select
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
