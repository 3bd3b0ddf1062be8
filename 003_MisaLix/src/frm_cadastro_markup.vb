' Runs a DevExpress form for creating, listing, loading and deleting markup groups for the current
' store. Each group holds twelve percentage rates (taxes, card fee, commission and profit). A grid
' lists the saved groups. Clicking a row or moving to it with the arrow keys fills the editors
' from the data class, and F5, the save button or Enter in the profit field writes them back.
' Every operation creates the shared markup object when it is Nothing, stamps it with Idloja,
' calls one data method and then drops it. Any edit to a rate field recomputes the total shown in
' lblTotalCusto.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public Class frm_cadastro_markup
    ''' <summary>
    ''' Shared data object for all routines. It is created on demand, given the store id, used for
    ''' one operation and set back to Nothing, so no routine can rely on values left in it by
    ''' another.
    ''' </summary>
    Private markup As cls_cadastro_markup

    'funçoes para formulário
    Sub NovoForm()
        ' Clears the title and all twelve rate editors so a new group can be typed. Clearing each
        ' rate fires EditValueChanged, so SomaTotalCusto runs again and rewrites the total from
        ' the now-empty fields.
        Try
            lblTotalCusto.Text = "0,00"
            'limpa campos
            txtTitulo.Text = ""
            txtMarkupIcms.Text = ""
            txtMarkupPis.Text = ""
            txtMarkupCofins.Text = ""
            txtMarkupIpi.Text = ""
            txtMarkupIss.Text = ""
            txtMarkupIrpj.Text = ""

            txtmarkupCsll.Text = ""
            txtMarkupCpp.Text = ""
            txtMarkupIi.Text = ""

            txtMarkupCartao.Text = ""
            txtMarkupComissao.Text = ""
            txtMarkupLucro.Text = ""

            ' Puts the caret back in the title, the first field the user must fill and the key
            ' that later routines use to find the group.
            txtTitulo.Select()
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, EX)
        End Try
    End Sub
    Sub CriaEstruturaGrid()
        Try

            ' One bold 8-point font, based on the row font's family, is built once and shared by
            ' the header, rows, row footer and group footer below.
            Dim f_14 = New Font(grdViewMarkup.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' Defines the four grid columns in the order Id, Título, Operador, Data. The Id call
            ' differs from the others in its first flag and in several later flags.
            CriaColunaGridGeral(grdViewMarkup, grdControlMarkup, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewMarkup, grdControlMarkup, False, "Título", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewMarkup, grdControlMarkup, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewMarkup, grdControlMarkup, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewMarkup.Appearance.HeaderPanel.Font = f_14
            grdViewMarkup.Appearance.Row.Font = f_14
            grdViewMarkup.Appearance.FooterPanel.Font = f_14
            grdViewMarkup.Appearance.GroupFooter.Font = f_14

            ' Sizes the columns to the header text, because no data has been bound yet.
            grdViewMarkup.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub CarregaInformacoesGrid()
        Try
            ' Reuses the object if a caller already created it. It is released at the end either
            ' way, so a caller that keeps using markup after this call must recreate it.
            If IsNothing(markup) Then
                markup = New cls_cadastro_markup
            End If

            markup.IdLojaCadastro = Idloja

            'carrega grid
            grdControlMarkup.DataSource = markup.CarregaInformacoesGrid

            ' Re-fits the columns after binding so they match the loaded values, not just the
            ' headers.
            grdViewMarkup.BestFitColumns()

            markup = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub GravaMarkup()
        Try
            'formata
            txtTitulo.Text = UCase(RemoveAcentos(txtTitulo.Text))


            If txtTitulo.Text = "" Then
                MsgBox("Necessário informar o título do Markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtTitulo.Focus()
                Exit Sub
            End If
            'verifica valores vazios
            If Not IsNumeric(txtMarkupIcms.Text) Then
                txtMarkupIcms.Text = "0"
            End If
            If Not IsNumeric(txtMarkupPis.Text) Then
                txtMarkupPis.Text = "0"
            End If
            If Not IsNumeric(txtMarkupCofins.Text) Then
                txtMarkupCofins.Text = "0"
            End If
            If Not IsNumeric(txtMarkupIpi.Text) Then
                txtMarkupIpi.Text = "0"
            End If
            If Not IsNumeric(txtMarkupIss.Text) Then
                txtMarkupIss.Text = "0"
            End If
            If Not IsNumeric(txtMarkupIrpj.Text) Then
                txtMarkupIrpj.Text = "0"
            End If
            If Not IsNumeric(txtmarkupCsll.Text) Then
                txtmarkupCsll.Text = "0"
            End If
            If Not IsNumeric(txtMarkupCpp.Text) Then
                txtMarkupCpp.Text = "0"
            End If
            If Not IsNumeric(txtMarkupIi.Text) Then
                txtMarkupIi.Text = "0"
            End If
            If Not IsNumeric(txtMarkupCartao.Text) Then
                txtMarkupCartao.Text = "0"
            End If
            If Not IsNumeric(txtMarkupComissao.Text) Then
                txtMarkupComissao.Text = "0"
            End If
            If Not IsNumeric(txtMarkupLucro.Text) Then
                txtMarkupLucro.Text = "0"
            End If

            ' ICMS and ISS are mutually exclusive in one group. With ICMS 18 and ISS 5 the save is
            ' refused and focus moves to ICMS, while ICMS 18 with ISS 0 passes. Both sides are
            ' always evaluated because the operator is And, not AndAlso.
            If CDbl(txtMarkupIcms.Text) > 0 And CDbl(txtMarkupIss.Text) > 0 Then
                MsgBox("Não pode háver aliquotas para icms e iss no mesmo grupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtMarkupIcms.Focus()
                Exit Sub
            End If

            ' Errors from the data layer are shown to the user in a message box here instead of
            ' going to GravaErroGeral, and the routine stops without clearing the form.
            Try
                'grava
                If IsNothing(markup) Then
                    markup = New cls_cadastro_markup
                End If

                markup.IdLojaCadastro = Idloja


                markup.Icms = CDbl(txtMarkupIcms.Text)
                markup.Pis = CDbl(txtMarkupPis.Text)
                markup.Cofins = CDbl(txtMarkupCofins.Text)
                markup.Ipi = CDbl(txtMarkupIpi.Text)
                markup.Iss = CDbl(txtMarkupIss.Text)
                markup.Irpj = CDbl(txtMarkupIrpj.Text)
                markup.Csll = CDbl(txtmarkupCsll.Text)
                markup.Cpp = CDbl(txtMarkupCpp.Text)
                markup.Ii = CDbl(txtMarkupIi.Text)
                markup.Cartao = CDbl(txtMarkupCartao.Text)
                markup.Comissao = CDbl(txtMarkupComissao.Text)
                markup.Lucro = CDbl(txtMarkupLucro.Text)
                ' The title is assigned last, and after GravarMarkup it is the key that identifies
                ' the group for loading and deleting.
                markup.TituloMarkup = txtTitulo.Text
                'grava informacoes
                markup.GravarMarkup()

                'organiza form
                NovoForm()
                CarregaInformacoesGrid()

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                markup = Nothing
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, EX)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the twelve rates into a single total percentage. A field that IsNumeric rejects counts
    ''' as 0 instead of raising an error, and parsing follows the current culture. For example, ICMS
    ''' 18, PIS 1,65, COFINS 7,6 and profit 20 with the rest blank give 47,25.
    ''' </summary>
    Sub SomaTotalCusto()
        Try

            Dim ipc As Double = 0
            Dim pis As Double = 0
            Dim cof As Double = 0
            Dim ipi As Double = 0
            Dim iss As Double = 0
            Dim irp As Double = 0
            Dim csl As Double = 0
            Dim cpp As Double = 0
            Dim ii As Double = 0

            Dim car As Double = 0
            Dim com As Double = 0
            Dim luc As Double = 0
            Dim _tot As Double

            If IsNumeric(txtMarkupIcms.Text) Then
                ipc = CDbl(txtMarkupIcms.Text)
            End If

            If IsNumeric(txtMarkupPis.Text) Then
                pis = CDbl(txtMarkupPis.Text)
            End If

            If IsNumeric(txtMarkupCofins.Text) Then
                cof = CDbl(txtMarkupCofins.Text)
            End If

            If IsNumeric(txtMarkupIpi.Text) Then
                ipi = CDbl(txtMarkupIpi.Text)
            End If

            If IsNumeric(txtMarkupIss.Text) Then
                iss = CDbl(txtMarkupIss.Text)
            End If

            If IsNumeric(txtMarkupIrpj.Text) Then
                irp = CDbl(txtMarkupIrpj.Text)
            End If

            If IsNumeric(txtmarkupCsll.Text) Then
                csl = CDbl(txtmarkupCsll.Text)
            End If

            If IsNumeric(txtMarkupCpp.Text) Then
                cpp = CDbl(txtMarkupCpp.Text)
            End If

            If IsNumeric(txtMarkupIi.Text) Then
                ii = CDbl(txtMarkupIi.Text)
            End If

            If IsNumeric(txtMarkupCartao.Text) Then
                car = CDbl(txtMarkupCartao.Text)
            End If

            If IsNumeric(txtMarkupComissao.Text) Then
                com = CDbl(txtMarkupComissao.Text)
            End If

            If IsNumeric(txtMarkupLucro.Text) Then
                luc = CDbl(txtMarkupLucro.Text)
            End If

            _tot = ipc + pis + cof + ipi + iss + irp + csl + cpp + ii + car + com + luc

            ' The total is formatted with the same two-decimal helper used for the rate editors,
            ' so it matches the "0,00" that NovoForm writes.
            lblTotalCusto.Text = FormataMoedaBrasil2CasasDecimais(_tot)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub CarregaInformacaoForm()
        Try
            ' Nothing happens when the grid is empty or has no focused data row. This covers
            ' clicks on empty grid space or on the header.
            If grdViewMarkup.RowCount > 0 Then
                Dim dr As DataRow = grdViewMarkup.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    Try
                        If IsNothing(markup) Then markup = New cls_cadastro_markup
                        markup.IdLojaCadastro = Idloja
                        ' The group is looked up by store id plus the title from the row's
                        ' "Título" column, not by the Id column. The bound data must therefore
                        ' contain a column with exactly that name.
                        markup.TituloMarkup = dr.Item("Título").ToString

                        'carrega todos od dados
                        If markup.CarregaVariaveisMarkup = True Then
                            txtTitulo.Text = dr.Item("Título").ToString

                            ' Each rate is written back as a two-decimal string. These assignments
                            ' fire EditValueChanged, so the total is recomputed field by field as
                            ' the group loads.
                            txtMarkupIcms.Text = FormataMoedaBrasil2CasasDecimais(markup.Icms)
                            txtMarkupPis.Text = FormataMoedaBrasil2CasasDecimais(markup.Pis)
                            txtMarkupCofins.Text = FormataMoedaBrasil2CasasDecimais(markup.Cofins)
                            txtMarkupIpi.Text = FormataMoedaBrasil2CasasDecimais(markup.Ipi)
                            txtMarkupIss.Text = FormataMoedaBrasil2CasasDecimais(markup.Iss)
                            txtMarkupIrpj.Text = FormataMoedaBrasil2CasasDecimais(markup.Irpj)
                            txtmarkupCsll.Text = FormataMoedaBrasil2CasasDecimais(markup.Csll)
                            txtMarkupCpp.Text = FormataMoedaBrasil2CasasDecimais(markup.Cpp)
                            txtMarkupIi.Text = FormataMoedaBrasil2CasasDecimais(markup.Ii)
                            txtMarkupCartao.Text = FormataMoedaBrasil2CasasDecimais(markup.Cartao)
                            txtMarkupComissao.Text = FormataMoedaBrasil2CasasDecimais(markup.Comissao)
                            txtMarkupLucro.Text = FormataMoedaBrasil2CasasDecimais(markup.Lucro)
                        Else
                            MsgBox("Não foi possível selecionar os dados do markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        End If

                        markup = Nothing
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the group focused in the grid, looked up by store and title in the same way as
    ''' CarregaInformacaoForm, and asks for confirmation before removing anything.
    ''' </summary>
    Sub ExcluiMarkup()
        Try
            If grdViewMarkup.RowCount > 0 Then
                Dim dr As DataRow = grdViewMarkup.GetFocusedDataRow


                If Not IsNothing(dr) Then
                    Try
                        If IsNothing(markup) Then
                            markup = New cls_cadastro_markup
                        End If

                        markup.IdLojaCadastro = Idloja
                        markup.TituloMarkup = dr.Item("Título").ToString

                        ' Tracks whether the user has already agreed through the linked-products
                        ' prompt, so that prompt is not followed by a second question.
                        Dim confirmado As Boolean = False
                        Try
                            If markup.VerificaProdutoVinculadoMarkup = True Then
                                ' Both prompts default to No (DefaultButton2), so pressing Enter
                                ' by mistake does not delete. Answering No here leaves the routine
                                ' before any deletion.
                                If MsgBox("Existe produto(s) vinculado(s) a este grupo de markup você confirma a exclusão mesmo assim?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbNo Then
                                    Exit Sub
                                End If
                                confirmado = True
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try

                        ' OrElse skips the generic question when confirmado is True. With linked
                        ' products there is one prompt, and without them there is only the generic
                        ' one.
                        If confirmado OrElse MsgBox("Você confirma a exclusão deste markup?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                            'exclui
                            markup.ExcluiMarkup()
                            ' After deletion the editors are cleared and the grid reloaded, so the
                            ' removed group disappears and no stale values remain in the form.
                            NovoForm()
                            CarregaInformacoesGrid()
                            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        End If


                        markup = Nothing
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub frm_cadastro_markup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Builds the columns before binding data to them, then clears the editors so the form
        ' opens in new-entry state with focus on the title.
        CriaEstruturaGrid()
        CarregaInformacoesGrid()
        NovoForm()
        lblEmpresa.Caption = mdllicenca.NomeFantasia
    End Sub

    Private Sub frm_cadastro_markup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled. F5 saves, F3 starts a new entry, F8
        ' deletes and Esc closes.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then GravaMarkup()
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F8 Then ExcluiMarkup()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub
    Private Sub frm_cadastro_markup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Try
            ' Form-level typing is uppercased and stripped of accents. If the accent removal does
            ' not return exactly one character, Convert.ToChar throws and the exception is
            ' swallowed, so the already uppercased key is kept.
            e.KeyChar = Char.ToUpper(e.KeyChar)

            e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all twelve rate editors. The sender is cast to TextEdit so the helper can
    ''' check each key against that editor's current text before the key is accepted.
    ''' </summary>
    Private Sub txtMarkupIcms_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMarkupCpp.KeyPress, txtMarkupIi.KeyPress, txtMarkupCartao.KeyPress, txtMarkupIcms.KeyPress, txtMarkupPis.KeyPress, txtMarkupCofins.KeyPress, txtMarkupIpi.KeyPress, txtMarkupIss.KeyPress, txtMarkupIrpj.KeyPress, txtmarkupCsll.KeyPress, txtMarkupComissao.KeyPress, txtMarkupLucro.KeyPress
        Try
            Dim _txt As DevExpress.XtraEditors.TextEdit
            _txt = sender

            e.KeyChar = ValidaValorMonetarioDigitacao(e, _txt.Text)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaMarkup()
    End Sub

    ''' <summary>
    ''' Every rate editor recomputes the total on any change, whether it is typed, cleared by
    ''' NovoForm, defaulted to "0" by GravaMarkup or filled by CarregaInformacaoForm.
    ''' </summary>
    Private Sub txtMarkupIcms_EditValueChanged(sender As Object, e As EventArgs) Handles txtMarkupCpp.EditValueChanged, txtMarkupIi.EditValueChanged, txtMarkupCartao.EditValueChanged, txtMarkupIcms.EditValueChanged, txtMarkupPis.EditValueChanged, txtMarkupCofins.EditValueChanged, txtMarkupIpi.EditValueChanged, txtMarkupIss.EditValueChanged, txtMarkupIrpj.EditValueChanged, txtmarkupCsll.EditValueChanged, txtMarkupComissao.EditValueChanged, txtMarkupLucro.EditValueChanged
        Try
            SomaTotalCusto()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdControlMarkup_Click(sender As Object, e As EventArgs) Handles grdControlMarkup.Click
        CarregaInformacaoForm()
    End Sub

    ''' <summary>
    ''' KeyUp is used rather than KeyDown so the focused row has already moved when the row is read.
    ''' Only Up and Down trigger a load.
    ''' </summary>
    Private Sub grdControlMarkup_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlMarkup.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaInformacaoForm()
        End If
    End Sub

    Private Sub grdControlMarkup_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlMarkup.KeyDown
        ' Delete in the grid deletes the focused group through the same confirmation flow as F8
        ' and the delete button.
        If e.KeyCode = Keys.Delete Then ExcluiMarkup()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluiMarkup()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub txtMarkupLucro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMarkupLucro.KeyDown
        ' Enter in the profit field, the last rate, saves the group directly.
        If e.KeyCode = Keys.Enter Then
            GravaMarkup()
        End If
    End Sub
End Class
