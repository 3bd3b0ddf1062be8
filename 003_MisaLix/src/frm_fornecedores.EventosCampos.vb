' Event handlers for the supplier form that filter keystrokes, validate email fields, move focus
' with Enter, and pass button and grid events to routines elsewhere in the class. Several text
' boxes send each typed character through SomenteNumeros, and the form-level KeyPress uppercases
' every character and strips accents with RemoveAcentos. During keyboard navigation the suppliers
' grid copies the focused row's "Código" into txtCodigo, and the contacts grid reloads contact
' details on click or navigation. Contact fields move ahead on Enter, except the social-network
' field, where Enter saves the contact through GravaContato. Every Try block reports failures
' through GravaErroGeral instead of raising them.
Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'rotina para apenas leitura de numeros
    Private Sub txtCPFCNPJ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCPFCNPJ.KeyPress
        ' Whatever SomenteNumeros returns replaces the typed key, so that value is what reaches
        ' the text box; the other numeric fields below repeat this pattern.
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            ' Err.Number and Err.Description come from the VB Err object, which is filled when the
            ' exception is caught, so the local exception variable itself is never read.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub txtInscricaoEstadual_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInscricaoEstadual.KeyPress
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub txtInscricaoMunicipal_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInscricaoMunicipal.KeyPress
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub txtInscricaoEstadualSubsTributaria_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInscricaoEstadualSubsTributaria.KeyPress
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has already moved its focus, so the focused row is the one just
    ''' reached. For example, Down from the third row copies the fourth row's "Código" into
    ''' txtCodigo, and any other key does nothing here.
    ''' </summary>
    Private Sub grdControlFornecedores_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlFornecedores.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp _
        Or e.KeyCode = Keys.PageDown Then
                ' The row count check avoids asking an empty grid for a focused row.
                If grdViewFornecedores.RowCount > 0 Then 'sEU GRID TIVER ALGUM REGISTRO, PREENCHE OS DADOS NO FORMULARIO
                    Dim oDataRowgrd As DataRow
                    oDataRowgrd = Me.grdViewFornecedores.GetFocusedDataRow 'atribui a row focada na variavel datarow
                    ' GetFocusedDataRow can return Nothing when no data row has focus, and
                    ' txtCodigo then keeps its previous text.
                    If Not IsNothing(oDataRowgrd) Then 'caso a minha vriavel nao esteja vazia, ele capuramos o campo desejado
                        txtCodigo.Text = oDataRowgrd.Item("Código").ToString
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Bar button that starts the CNPJ lookup through consultaCNPJ.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        consultaCNPJ()
    End Sub

    Private Sub txtTelefone_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefone.KeyPress
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs only when the field loses focus while holding text. Because a failed check
    ''' clears the box, the next loss of focus sees an empty string and passes, so the message does
    ''' not repeat.
    ''' </summary>
    Private Sub txtEmailContato_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailContato.LostFocus
        Try
            If txtEmailContato.Text <> "" Then
                'se estiver incorreta, limpa o texto, coloca o foco novamente e mostra a msg
                If ValidaEmail(LCase(txtEmailContato.Text)) = False Then
                    ' In this contact field the message appears before the box is cleared and
                    ' focused again.
                    MsgBox("Email informado invalido", MsgBoxStyle.Critical, "Gw")
                    txtEmailContato.Text = ""
                    txtEmailContato.Focus()
                End If
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub txtEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        Try
            If txtEmail.Text <> "" Then
                'se estiver incorreta, limpa o texto, coloca o foco novamente e mostra a msg
                If ValidaEmail(LCase(txtEmail.Text)) = False Then
                    ' Here the box is cleared and focused again before the message, the reverse of
                    ' the order in the contact email handler.
                    txtEmail.Text = ""
                    txtEmail.Focus()
                    MsgBox("Email informado invalido", MsgBoxStyle.Critical, "Gw")
                End If
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtRedeSocialContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRedeSocialContato.KeyDown
        Try
            ' Enter in the social-network field saves the contact through GravaContato instead of
            ' moving to another control.
            If e.KeyCode = Keys.Enter Then
                GravaContato()
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtDDContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDDContato.KeyDown
        Try
            ' SendKeys sends a Tab keystroke to the active control, so Enter moves focus to the
            ' next control in tab order; the contact fields below use the same pattern.
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub txtTelefoneContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTelefoneContato.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtEmailContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtEmailContato.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtNomeContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNomeContato.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub cboTipoContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboTipoContato.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub cboSetor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboSetor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Expanding and collapsing the suppliers grid are left to ExpandirGridFornecedor and
    ''' ContrairGridFornecedor.
    ''' </summary>
    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        ExpandirGridFornecedor()
    End Sub

    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        ContrairGridFornecedor()
    End Sub

    Private Sub txtRamalContato_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRamalContato.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                'Seleciona o proximo control da aba
                SendKeys.Send("{TAB}")
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtRamalContato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtRamalContato.KeyPress
        Try
            'em todos os campos abaixo somente permite numeo
            e.KeyChar = SomenteNumeros(e)
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' This Click handler and the KeyUp handler below both call CarregainformacoesContato, so the
    ''' contact details follow both mouse and keyboard selection.
    ''' </summary>
    Private Sub grdControlContatosFornecedores_Click(sender As Object, e As System.EventArgs) Handles grdControlContatosFornecedores.Click
        CarregainformacoesContato()
    End Sub

    Private Sub grdControlContatosFornecedores_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlContatosFornecedores.KeyUp
        Try
            ' As in the suppliers grid, only arrow and page keys reload, and by then focus has
            ' already moved to the new row.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp _
        Or e.KeyCode = Keys.PageDown Then
                CarregainformacoesContato()
            End If
        Catch Exception As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The buttons for the contact type, sector and activity registers and for the expense and
    ''' revenue plan searches only pass control to the matching routines.
    ''' </summary>
    Private Sub btntipocontato_Click(sender As Object, e As System.EventArgs) Handles btnTipoContatoCadastro.Click
        TipoContatoFornecedor()
    End Sub

    Private Sub btnSetorContato_Click(sender As Object, e As System.EventArgs) Handles btnSetorContatoCadastro.Click
        SetorContato()
    End Sub

    Private Sub btnRamoAtividadesCadastro_Click(sender As Object, e As System.EventArgs) Handles btnRamoAtividadesCadastro.Click
        RamoAtividadesCadastro()
    End Sub

    Private Sub btnPesquisarDespesas_Click(sender As Object, e As System.EventArgs) Handles btnPesquisarDespesas.Click
        PesquisaPlanoDespesas()
    End Sub

    Private Sub btnPesquisarReceita_Click(sender As Object, e As System.EventArgs) Handles btnPesquisarReceita.Click
        PesquisaPlanoReceita()
    End Sub

    ''' <summary>
    ''' Clearing the contact fields is left to LimparContato.
    ''' </summary>
    Private Sub btnLimparContato_Click(sender As Object, e As System.EventArgs) Handles btnLimparContato.Click
        LimparContato()
    End Sub

    Private Sub frm_fornecedores_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' The character is uppercased first, and then its one-character string goes through
        ' RemoveAcentos and is turned back into a single character.
        Try
            'funçao para deixar os caracteres sempre maiusculo
            e.KeyChar() = Char.ToUpper(e.KeyChar)
            'funçao para tirar acentos
            e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
        Catch Exception As Exception
            ' Convert.ToChar throws when RemoveAcentos returns a string that is not exactly one
            ' character. The error is then logged, and KeyChar keeps the uppercased value already
            ' assigned.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' ConsultaBanco runs on every change of the edit value, so each digit typed starts a new
    ''' lookup with the partial code typed so far.
    ''' </summary>
    Private Sub txtCodigoBanco_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoBanco.EditValueChanged
        ConsultaBanco()
    End Sub

    Private Sub txtCodigoBanco_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        ' Same numeric filter as the other fields, but with no Try block, so an exception here is
        ' not passed to GravaErroGeral.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Opens the bank form through AbreformBanco.
        AbreformBanco()
    End Sub
End Class
