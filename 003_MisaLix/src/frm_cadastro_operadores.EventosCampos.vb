' Handles the events of the operator registration form. It filters what is typed into input fields
' and copies the focused row of the operator grid and the contact grid into the edit fields. It
' also sets the phone length from the connection type and prints the operator grid. A contact
' click also loads the email sending details for that contact's id. Every handler that has a Try
' sends its failure to GravaErroGeral instead of letting it reach the user, so the form stays
' open.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EVENTOS OUTROS CONTROLES"

    ''' <summary>
    ''' Runs on each edit, and any text that IsNumeric rejects, such as "12a", is cleared at once.
    ''' The field therefore holds either a number or nothing.
    ''' </summary>
    Private Sub txtSalarioProlaboreOperador_EditValueChanged(sender As Object, e As EventArgs) Handles txtSalarioProlaboreOperador.EditValueChanged
        'Verifica se numérico
        If Not IsNumeric(txtSalarioProlaboreOperador.Text) Then
            txtSalarioProlaboreOperador.Text = ""
        End If
    End Sub

#End Region

#Region "EVENTOS DA GRID OPERADORES"

    ''' <summary>
    ''' Copies only the Código of the focused operator row into txtCodigoOperador. The RowCount
    ''' check covers an empty grid, and the Nothing check covers a click when no data row is
    ''' focused.
    ''' </summary>
    Private Sub grdOperadores_Click(sender As System.Object, e As System.EventArgs) Handles grdControlOperadores.Click

        Try
            If grdViewOperadores.RowCount > 0 Then
                Dim row As DataRow = grdViewOperadores.GetFocusedDataRow()
                If Not IsNothing(row) Then

                    'Carrega Informações do contado
                    txtCodigoOperador.Text = row.Item("Código").ToString

                End If
            End If
        Catch ex As Exception
            ' Entering a Catch block fills the VB Err object from ex, so Err.Number and
            ' Err.Description describe the same error that was caught.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Fills every contact edit field from the focused contact row, then loads that contact's last
    ''' email sending details. The column names must match the grid's data source as written, or
    ''' Item raises an error that goes to the Catch.
    ''' </summary>
    Private Sub grdContatosOperadores_Click(sender As System.Object, e As System.EventArgs) Handles grdControlContatosOperadores.Click

        Try
            If grdViewContatosOperadores.RowCount > 0 Then
                Dim row As DataRow = grdViewContatosOperadores.GetFocusedDataRow()
                If Not IsNothing(row) Then

                    'Carrega Informações do contado
                    txtIdContato.Text = row.Item("id").ToString
                    txtNomeContato.Text = row.Item("Nome").ToString
                    cboTipoContato.Text = row.Item("Cargo Empresa").ToString
                    txtDDContatoOperador.Text = row.Item("Ddd").ToString
                    txtTelefoneOperador.Text = row.Item("Telefone").ToString
                    txtRamalContato.Text = row.Item("Ramal").ToString
                    txtEmailOperador.Text = row.Item("Email").ToString
                    txtRedeSocialContato.Text = row.Item("Rede Social").ToString

                    'carrega informações envio último envio email
                    CarregaInformaçõesEmail(row.Item("Id").ToString)

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "EVENTOS DO CONTROLE COMBO BOX"

    ''' <summary>
    ''' The comparison is exact: "FIXO" caps the phone field at 8 digits, and any other text,
    ''' including "Fixo" or an empty combo, allows 9.
    ''' </summary>
    Private Sub cboConexao_EditValueChanged(sender As Object, e As EventArgs) Handles cboConexao.EditValueChanged
        Try
            If cboConexao.Text = "FIXO" Then
                txtTelefoneOperador.Properties.MaxLength = 8
            Else
                txtTelefoneOperador.Properties.MaxLength = 9
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "EVENTOS DO CONTROLE BARMANAGER"

    ''' <summary>
    ''' Prints only when the operator grid has rows. The Excluir column is hidden before the report
    ''' and shown again after it, so it does not appear on paper. If the print call throws, the
    ''' restore step is skipped and the column stays hidden.
    ''' </summary>
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try

            If grdViewOperadores.RowCount > 0 Then
                grdViewOperadores.OptionsPrint.ExpandAllGroups = True

                grdViewOperadores.Columns.Item("Excluir").Visible = False

                grdViewOperadores.OptionsPrint.PrintDetails = True
                grdViewOperadores.OptionsPrint.UsePrintStyles = True
                grdViewOperadores.AppearancePrint.GroupFooter.BackColor = Color.White

                ' New Font(base, FontStyle.Bold) makes a bold copy of the current print font and
                ' keeps its family and size.
                grdViewOperadores.AppearancePrint.GroupFooter.Font = New Font(grdViewOperadores.AppearancePrint.GroupFooter.Font, FontStyle.Bold)

                grdViewOperadores.AppearancePrint.FooterPanel.Font = New Font(grdViewOperadores.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewOperadores.AppearancePrint.FooterPanel.BackColor = Color.White
                Dim tituloRelatorio As String = "Cadastro de Operadores"


                ' PrintDetails is set above, and the contacts view is passed as the second view.
                ' The title and a print timestamp built from Date.Now head the report. The
                ' remaining arguments are passed through unchanged.
                Call FormataImpressaoRelatorio(grdControlOperadores, tituloRelatorio, "Data Impressão:" & Date.Now, True, "", _
                                               grdViewContatosOperadores, _
                                               Nothing, Nothing, False, 100, 40, 0, 0)


                grdViewOperadores.Columns.Item("Excluir").Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "EVENTOS DO CONTROLE TEXT BOX"

    ''' <summary>
    ''' SomenteNumeros returns the character to keep, and assigning it back to e.KeyChar replaces
    ''' the typed key. The DDD, phone, CNH, port, extension and number fields below use the same
    ''' pattern.
    ''' </summary>
    Private Sub txtDDContatoOperador_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDDContatoOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtTelefoneOperador_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefoneOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCNHOperadores_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCNHOperadores.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Enter in the dismissal date saves straight away through Gravar(False, False),
    ''' without a separate save click.
    ''' </summary>
    Private Sub dtpDemissao_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDemissao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Gravar(False, False)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtPorta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorta.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

    Private Sub btnTipoContatoCadastro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoContatoCadastro.ItemClick

    End Sub

    Private Sub txtRamalContato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRamalContato.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the contact-type dialog only when the logged-in profile has the cadastro_tipo_contato
    ''' permission; otherwise it shows an access message. FormCadastraEtiqueta is set before
    ''' ShowDialog, which blocks until the dialog closes. After that, cboTipoContato is reloaded so
    ''' that a newly added type can be chosen.
    ''' </summary>
    Private Sub btnAdicionaCargoEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionaCargoEmpresa.Click
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_contato") = True Then
                FormCadastraEtiqueta = "FORM_TIPO_CONTATO"
                frm_tipo_contato.ShowDialog()

                'Carrega novamente combo grupos
                Call cadastroContato.CarregaTipoContatoCombo(cboTipoContato)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnPesquisaOperador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisaOperador.Click
        Call CarregaInformacoesGridOperadores()
    End Sub

    ''' <summary>
    ''' Leaving the search box also reloads the grid, so typing a word and tabbing away is enough to
    ''' search.
    ''' </summary>
    Private Sub txtPalavraPesquisaOperador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPalavraPesquisaOperador.LostFocus
        Call CarregaInformacoesGridOperadores()
    End Sub

    Private Sub btnAdicionaCargoEmpresa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnAdicionaCargoEmpresa.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Only a non-empty address is checked, after it is lowercased. An invalid address shows a
    ''' message, is cleared, and focus returns to the field. The field can be left empty but not
    ''' with a rejected value.
    ''' </summary>
    Private Sub txtEmailOperador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailOperador.LostFocus
        Try
            'Verifica se e-mail informado existe
            If txtEmailOperador.Text <> "" Then
                ' The Then branch is empty because a valid address needs no action; only the Else
                ' path does any work.
                If ValidaEmail(LCase(txtEmailOperador.Text)) <> False Then
                Else
                    MsgBox("Email informado inválido", MsgBoxStyle.Critical, "Gw")
                    txtEmailOperador.Text = ""
                    txtEmailOperador.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtNumeroOperador_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumeroOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same permission check and dialog as the contact cargo button. It reloads
    ''' cboCargoOperador instead of cboTipoContato through the same CarregaTipoContatoCombo call.
    ''' </summary>
    Private Sub btnAdicionaCargoOperador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionaCargoOperador.Click
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_contato") = True Then
                FormCadastraEtiqueta = "FORM_TIPO_CONTATO"
                frm_tipo_contato.ShowDialog()

                'Carrega novamente combo grupos
                Call cadastroContato.CarregaTipoContatoCombo(cboCargoOperador)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
