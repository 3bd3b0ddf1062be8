' Lets the user pick PIS and COFINS situation codes for a tax category, shows the COFINS rate and
' base fields that fit the chosen code, and saves and lists the categories in a grid. The
' optNFCeSat option is shared state read by every loader: it decides which codes the combos offer,
' whether the COFINS base group is visible, and which document model and state filters go into
' GrupoFiscal before the list is loaded. CarregaComboCofins must fill cmbCofins before
' CarregaCamposCofinsDocumentoSelecionado runs, because that routine matches the combo text
' against the exact item strings. Saving goes through GravaVariaveisClasse and then
' GrupoFiscal.SalvarNFCeSat, and a successful save reloads the grid and the category combo through
' CarregaListaGrupoFiscal.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Security.Policy
Imports DevExpress.XtraRichEdit.Model
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting

Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções e sub rotinas"

    ''' <summary>
    ''' Rebuilds the PIS combo from fixed "code=description" strings. NFC-e/SAT gets 11 codes (01 to
    ''' 09, 49 and 99). NF-e gets 33 codes: the same first ten, then the credit and acquisition
    ''' codes 50 to 56, 60 to 67, 70 to 75 and 98, and 99 last. The text before "=" is the two-digit
    ''' code.
    ''' </summary>
    Private Sub CarregaComboPis()
        Try
            ' The combo is cleared first, so calling this again after the document type changes
            ' replaces the list instead of appending a second copy.
            cmbPis.Properties.Items.Clear()
            If optNFCeSat.Checked Then
                cmbPis.Properties.Items.Add("01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))")
                cmbPis.Properties.Items.Add("02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))")
                cmbPis.Properties.Items.Add("03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)")
                cmbPis.Properties.Items.Add("04=Operação Tributável (tributação monofásica (alíquota zero))")
                cmbPis.Properties.Items.Add("05=Operação Tributável (Substituição Tributária)")
                cmbPis.Properties.Items.Add("06=Operação Tributável (alíquota zero)")
                cmbPis.Properties.Items.Add("07=Operação Isenta da Contribuição")
                cmbPis.Properties.Items.Add("08=Operação Sem Incidência da Contribuição")
                cmbPis.Properties.Items.Add("09=Operação com Suspensão da Contribuição")
                cmbPis.Properties.Items.Add("49=Outras Operações de Saída")
                cmbPis.Properties.Items.Add("99=Outras Operações")
            Else
                ' The NF-e branch repeats the ten NFC-e/SAT entries word for word before the
                ' entry-only codes. A wording change must be made in both branches, or the same
                ' code shows different text per document type.
                cmbPis.Properties.Items.Add("01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))")
                cmbPis.Properties.Items.Add("02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))")
                cmbPis.Properties.Items.Add("03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)")
                cmbPis.Properties.Items.Add("04=Operação Tributável (tributação monofásica (alíquota zero))")
                cmbPis.Properties.Items.Add("05=Operação Tributável (Substituição Tributária)")
                cmbPis.Properties.Items.Add("06=Operação Tributável (alíquota zero)")
                cmbPis.Properties.Items.Add("07=Operação Isenta da Contribuição")
                cmbPis.Properties.Items.Add("08=Operação Sem Incidência da Contribuição")
                cmbPis.Properties.Items.Add("09=Operação com Suspensão da Contribuição")
                cmbPis.Properties.Items.Add("49=Outras Operações de Saída")
                ' Codes from 50 up exist only in this branch, so they can never be chosen while
                ' optNFCeSat is checked.
                cmbPis.Properties.Items.Add("50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
                cmbPis.Properties.Items.Add("51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno")
                cmbPis.Properties.Items.Add("52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação")
                cmbPis.Properties.Items.Add("53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
                cmbPis.Properties.Items.Add("54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
                cmbPis.Properties.Items.Add("55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
                cmbPis.Properties.Items.Add("56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
                cmbPis.Properties.Items.Add("60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
                cmbPis.Properties.Items.Add("61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")
                cmbPis.Properties.Items.Add("62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação")
                cmbPis.Properties.Items.Add("63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
                cmbPis.Properties.Items.Add("64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
                cmbPis.Properties.Items.Add("65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
                cmbPis.Properties.Items.Add("66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
                cmbPis.Properties.Items.Add("67=Crédito Presumido - Outras Operações")
                cmbPis.Properties.Items.Add("70=Operação de Aquisição sem Direito a Crédito")
                cmbPis.Properties.Items.Add("71=Operação de Aquisição com Isenção")
                cmbPis.Properties.Items.Add("72=Operação de Aquisição com Suspensão")
                cmbPis.Properties.Items.Add("73=Operação de Aquisição a Alíquota Zero")
                cmbPis.Properties.Items.Add("74=Operação de Aquisição; sem Incidência da Contribuição")
                cmbPis.Properties.Items.Add("75=Operação de Aquisição por Substituição Tributária")
                cmbPis.Properties.Items.Add("98=Outras Operações de Entrada")
                cmbPis.Properties.Items.Add("99=Outras Operações")
            End If
        Catch ex As Exception
            ' Any failure goes to GravaErroGeral with the Err object's number and description and
            ' is not rethrown, so the caller carries on with whatever items were added before the
            ' error.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the COFINS combo with the same codes and texts as the PIS combo, 11 for NFC-e/SAT and
    ''' 33 for NF-e. These strings are compared character for character by the Select Case in
    ''' CarregaCamposCofinsDocumentoSelecionado, including the en dash in code 52 and the semicolon
    ''' in code 74. Editing one side without the other leaves that code with no fields.
    ''' </summary>
    Private Sub CarregaComboCofins()
        Try
            ' Clearing here also drops the current selection, so the detail panel should be
            ' rebuilt after this runs.
            cmbCofins.Properties.Items.Clear()
            If optNFCeSat.Checked Then
                cmbCofins.Properties.Items.Add("01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))")
                cmbCofins.Properties.Items.Add("02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))")
                cmbCofins.Properties.Items.Add("03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)")
                cmbCofins.Properties.Items.Add("04=Operação Tributável (tributação monofásica (alíquota zero))")
                cmbCofins.Properties.Items.Add("05=Operação Tributável (Substituição Tributária)")
                cmbCofins.Properties.Items.Add("06=Operação Tributável (alíquota zero)")
                cmbCofins.Properties.Items.Add("07=Operação Isenta da Contribuição")
                cmbCofins.Properties.Items.Add("08=Operação Sem Incidência da Contribuição")
                cmbCofins.Properties.Items.Add("09=Operação com Suspensão da Contribuição")
                cmbCofins.Properties.Items.Add("49=Outras Operações de Saída")
                cmbCofins.Properties.Items.Add("99=Outras Operações")
            Else
                cmbCofins.Properties.Items.Add("01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))")
                cmbCofins.Properties.Items.Add("02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))")
                cmbCofins.Properties.Items.Add("03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)")
                cmbCofins.Properties.Items.Add("04=Operação Tributável (tributação monofásica (alíquota zero))")
                cmbCofins.Properties.Items.Add("05=Operação Tributável (Substituição Tributária)")
                cmbCofins.Properties.Items.Add("06=Operação Tributável (alíquota zero)")
                cmbCofins.Properties.Items.Add("07=Operação Isenta da Contribuição")
                cmbCofins.Properties.Items.Add("08=Operação Sem Incidência da Contribuição")
                cmbCofins.Properties.Items.Add("09=Operação com Suspensão da Contribuição")
                cmbCofins.Properties.Items.Add("49=Outras Operações de Saída")
                cmbCofins.Properties.Items.Add("50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
                cmbCofins.Properties.Items.Add("51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno")
                ' This entry uses an en dash, not a hyphen like its neighbours, and the matching
                ' Case label repeats it exactly.
                cmbCofins.Properties.Items.Add("52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação")
                cmbCofins.Properties.Items.Add("53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
                cmbCofins.Properties.Items.Add("54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
                cmbCofins.Properties.Items.Add("55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
                cmbCofins.Properties.Items.Add("56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
                cmbCofins.Properties.Items.Add("60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno")
                cmbCofins.Properties.Items.Add("61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno")
                cmbCofins.Properties.Items.Add("62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação")
                cmbCofins.Properties.Items.Add("63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno")
                cmbCofins.Properties.Items.Add("64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação")
                cmbCofins.Properties.Items.Add("65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação")
                cmbCofins.Properties.Items.Add("66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação")
                cmbCofins.Properties.Items.Add("67=Crédito Presumido - Outras Operações")
                cmbCofins.Properties.Items.Add("70=Operação de Aquisição sem Direito a Crédito")
                cmbCofins.Properties.Items.Add("71=Operação de Aquisição com Isenção")
                cmbCofins.Properties.Items.Add("72=Operação de Aquisição com Suspensão")
                cmbCofins.Properties.Items.Add("73=Operação de Aquisição a Alíquota Zero")
                cmbCofins.Properties.Items.Add("74=Operação de Aquisição; sem Incidência da Contribuição")
                cmbCofins.Properties.Items.Add("75=Operação de Aquisição por Substituição Tributária")
                cmbCofins.Properties.Items.Add("98=Outras Operações de Entrada")
                cmbCofins.Properties.Items.Add("99=Outras Operações")
            End If
        Catch ex As Exception
            ' Errors are logged the same way as in the PIS loader and are not passed on to the
            ' caller.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the COFINS detail area for the code in cmbCofins. formCofinsAliquota and
    ''' formBcCofins are used without checks, so they must already exist when this runs.
    ''' </summary>
    Private Sub CarregaCamposCofinsDocumentoSelecionado()
        Try
            ' The panel is emptied first, so any code whose Case does nothing, or any text that
            ' matches no Case, leaves the COFINS area blank.
            pnlCofins.Controls.Clear()
            ' The rate and the four base checkboxes are reset before a layout is picked, so values
            ' typed for the previous code are not carried into the new one.
            formCofinsAliquota.txtAliquota.Text = ""
            formBcCofins.chkAcrescimo.Checked = False
            formBcCofins.chkFrete.Checked = False
            formBcCofins.chkIPI.Checked = False
            formBcCofins.chkSeguro.Checked = False

            ' The COFINS base group is hidden for NFC-e/SAT and shown for NF-e, and this runs on
            ' every reload. Switching document type therefore toggles it both ways.
            If optNFCeSat.Checked Then
                formBcCofins.grupoBc.Visible = False
            Else
                formBcCofins.grupoBc.Visible = True
            End If
            ' Places the base form inside the rate form's own panel. Whenever the rate form is
            ' shown in pnlCofins, the base checkboxes come with it, visible or hidden as set just
            ' above.
            Call CarregaPainelControl(formCofinsAliquota.painelCofins, formBcCofins)

            ' Only codes 01, 02, 03, 05 and 99 load the rate form. Every other code listed here is
            ' an empty Case. Example: choosing "06=Operação Tributável (alíquota zero)" clears
            ' pnlCofins at the start, matches an empty Case and leaves the area blank.
            Select Case cmbCofins.Text
                Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))"
                    Call CarregaPainelControl(pnlCofins, formCofinsAliquota)
                    ' The rate is left blank after the form is shown, so the user types a fresh
                    ' value each time the code changes.
                    formCofinsAliquota.txtAliquota.Text = ""
                Case "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"
                    Call CarregaPainelControl(pnlCofins, formCofinsAliquota)
                    formCofinsAliquota.txtAliquota.Text = ""
                Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"
                    Call CarregaPainelControl(pnlCofins, formCofinsAliquota)
                    formCofinsAliquota.txtAliquota.Text = ""
                ' Monophasic zero-rate taxation loads no fields, like the other zero-rate, exempt
                ' and suspended codes below.
                Case "04=Operação Tributável (tributação monofásica (alíquota zero))"

                Case "05=Operação Tributável (Substituição Tributária)"
                    Call CarregaPainelControl(pnlCofins, formCofinsAliquota)
                    formCofinsAliquota.txtAliquota.Text = ""
                Case "06=Operação Tributável (alíquota zero)"

                Case "07=Operação Isenta da Contribuição"

                Case "08=Operação Sem Incidência da Contribuição"

                Case "09=Operação com Suspensão da Contribuição"

                Case "49=Outras Operações de Saída"

                ' Codes 50 to 98 exist only in the NF-e list. None of them loads a form, so their
                ' selection is stored with no rate or base.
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

                Case "99=Outras Operações"
                    ' Code 99 uses the same layout as 01: the rate form with the base group nested
                    ' inside it.
                    Call CarregaPainelControl(pnlCofins, formCofinsAliquota)
                    formCofinsAliquota.txtAliquota.Text = ""
            End Select
        Catch ex As Exception
            ' A failure here can leave pnlCofins empty even for a code that normally shows fields.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the origin and destination state combos and then sets both to the name of the
    ''' company's state, EstadoEmpresa, using cls_utilitarios to turn the UF into a name. In NF-e
    ''' mode these texts are the state filters that CarregaListaGrupoFiscal passes to GrupoFiscal.
    ''' </summary>
    Private Sub CarregaEstadosComboForm()
        Try
            CarregaEstadosNomeCidade(cmbDestino)
            CarregaEstadosNomeCidade(cmbOrigem)

            ' The inner Try keeps a failed name lookup from reaching the outer handler. The user
            ' sees the message box and the combos keep their lists, with no preset value.
            Try
                utilitarios = New cls_utilitarios
                cmbOrigem.Text = utilitarios.CarregaNomeEstadoPelaUf(EstadoEmpresa)
                ' Origin and destination start out equal, so the first NF-e list is filtered to
                ' the company's own state on both sides.
                cmbDestino.Text = utilitarios.CarregaNomeEstadoPelaUf(EstadoEmpresa)
                ' utilitarios is set to Nothing on both the success and the failure path, so no
                ' instance is kept after this routine.
                utilitarios = Nothing
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the category. GravaVariaveisClasse returning False ends the save with no message.
    ''' SalvarNFCeSat returning True then records the change for multiple companies under this
    ''' form's name, reloads the grid and category combo, and confirms. A False result ends the save
    ''' with no message.
    ''' </summary>
    Private Sub SalvarCamposNFCeSat()
        Try
            If GravaVariaveisClasse() = False Then Exit Sub
            ' The inner Try covers the save, the multi-company record and the reload, and shows
            ' their errors straight to the user. The outer Catch therefore only receives
            ' exceptions raised by GravaVariaveisClasse.
            Try
                If GrupoFiscal.SalvarNFCeSat = True Then
                    Call GravacaoRegistroMultEmpresa("frm_categoria_tributacao")
                    Call CarregaListaGrupoFiscal()
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            ' Two wordings of the data-fetch message, with and without the final "!", are shown to
            ' the user. Any other text, even one differing by a space, is logged through
            ' GravaErroGeral instead.
            If ex.Message = "Ocorreu um erro na obtenção dos dados,operação cancelada" Or ex.Message = "Ocorreu um erro na obtenção dos dados,operação cancelada!" Then
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            Else
                GravaErroGeral(Err.Number, Err.Description, Nothing)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Always goes through the NFC-e/SAT save path, whatever the state of optNFCeSat. Its own Catch
    ''' only runs if an exception gets past SalvarCamposNFCeSat's handlers.
    ''' </summary>
    Private Sub SalvarGrupoFiscal()
        Try
            SalvarCamposNFCeSat()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets GrupoFiscal's filters from the form, loads the list as a DataTable, binds it to the
    ''' grid and rebuilds the category combo from its rows. A successful save calls it, so the grid
    ''' shows the new record.
    ''' </summary>
    Private Sub CarregaListaGrupoFiscal()
        Try
            Dim dt As DataTable
            dt = New DataTable

            ' In NFC-e/SAT mode EstadoOrigem and EstadoDestino are not assigned here, so
            ' GrupoFiscal keeps whatever state values it held from an earlier NF-e load.
            If optNFCeSat.Checked Then
                GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFCE
            Else
                GrupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE
                GrupoFiscal.EstadoOrigem = cmbOrigem.Text
                GrupoFiscal.EstadoDestino = cmbDestino.Text
            End If

            ' The store id is set on every call, so the list always covers the current Idloja.
            GrupoFiscal.IdLojaCadastro = Idloja
            dt = GrupoFiscal.CarregaDadosLista(False)
            grdControlImposto.DataSource = dt
            ' Column widths are recalculated after binding so they fit the rows just loaded.
            grdViewImposto.BestFitColumns()

            ' The category combo is rebuilt from the "Categoria" column, one item per row in grid
            ' order, and duplicates are not removed. Example: three rows, two of them with the
            ' same category, give three items.
            cmbCategoria.Properties.Items.Clear()
            ' With zero rows the combo stays empty after the Clear above.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    cmbCategoria.Properties.Items.Add(dt.Rows(i)("Categoria"))
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the six grid columns Id, Categoria, Origem, Destino, Operador and Data through
    ''' CriaColunaGridGeral. Only the Id call passes True as the third argument and
    ''' FormatType.Numeric, and its next few flags differ from the other five, which share one set
    ''' of arguments.
    ''' </summary>
    Private Sub CriaColunasListagem()
        Try
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, True, "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "Categoria" is also the column name that CarregaListaGrupoFiscal reads from the
            ' loaded DataTable to fill cmbCategoria.
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, False, "Categoria", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, False, "Origem", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, False, "Destino", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewImposto, grdControlImposto, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Shows the grid's auto-filter row, so the user can type a filter value for each
            ' column above the data rows.
            grdViewImposto.OptionsView.ShowAutoFilterRow = True
            grdViewImposto.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
