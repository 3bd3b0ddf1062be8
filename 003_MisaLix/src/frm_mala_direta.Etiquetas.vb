' Sets up the label-printing part of the mail-merge form: it fills the label-model combo, builds a
' checkable grid of companies, and keeps the start-position and quantity text boxes numeric. Key
' presses in both boxes pass through a shared numeric filter, and when either box loses focus its
' text is set back to 1 if it is not a usable number. The quantity box and its caption appear only
' while the sender checkbox is ticked. Each handler catches any exception and records the error
' number and description through the general error logger instead of letting it reach the user.
Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    ' Methods
    Public Sub CarregaCombo()
        Try
            ' The combo is filled by the shared helper; this form only supplies the control.
            MdlFuncoesGerais.CarregaModeloEtiquetaCombo(Me.cboEtiquetaModelo)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the company grid from the shared store table, one row per store, each starting
    ''' unchecked.
    ''' </summary>
    Private Sub CarregaEmpresas()
        Try
            Dim table As DataTable
            Me.grdControlEmpresas.DataSource = Nothing
            table = New DataTable()
            ' No type is given, so the check column holds text, and each row starts as "0".
            table.Columns.Add("Checar")
            table.Columns.Add("Código", GetType(Double))
            table.Columns.Add("Fantasia", GetType(String))
            ' An empty store table leaves the grid bound to a table with columns but no rows.
            For i As Integer = 0 To MdlFuncoesGerais.LojasEmpresa.Rows.Count - 1
                table.Rows.Add(New Object() {"0", MdlFuncoesGerais.LojasEmpresa.Rows(i).Item("id"), MdlFuncoesGerais.LojasEmpresa.Rows(i).Item("Fantasia")})
            Next
            Me.grdControlEmpresas.DataSource = table
            table = Nothing
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub cboEtiquetaModelo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboEtiquetaModelo.SelectedValueChanged
        Try

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub chkImprimiRemetente_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkImprimiRemetente.CheckedChanged
        Try
            ' The quantity box is hidden and skipped by Tab unless the sender option is on.
            If Me.chkImprimiRemetente.Checked Then
                Me.lblQuantidadeEtiquetas.Visible = True
                Me.txtQuantidadeEtiqueta.Visible = True
                Me.txtQuantidadeEtiqueta.TabStop = True
            Else
                Me.lblQuantidadeEtiquetas.Visible = False
                Me.txtQuantidadeEtiqueta.Visible = False
                Me.txtQuantidadeEtiqueta.TabStop = False
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub chkImprimiRemetente_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkImprimiRemetente.Click
    End Sub

    Private Sub txtComecarEtiqueta_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtComecarEtiqueta.KeyPress
        Try
            ' The typed character is replaced by whatever the shared numeric helper returns for
            ' this key event.
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtComecarEtiqueta_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtComecarEtiqueta.LostFocus
        Try
            ' Testing IsNumeric first keeps CDbl from failing on text; for example "abc", "0" and
            ' "-3" all become 1, while "7" is kept.
            If Not IsNumeric(Me.txtComecarEtiqueta.Text) Then
                Me.txtComecarEtiqueta.Text = 1
            ElseIf (CDbl(Me.txtComecarEtiqueta.Text) <= 0) Then
                Me.txtComecarEtiqueta.Text = 1
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeEtiqueta_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtQuantidadeEtiqueta.KeyPress
        Try
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeEtiqueta_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtQuantidadeEtiqueta.LostFocus
        Try
            ' Only non-numeric text is reset here, so "0" stays as typed, unlike the start box.
            If Not IsNumeric(Me.txtQuantidadeEtiqueta.Text) Then
                Me.txtQuantidadeEtiqueta.Text = 1
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub


End Class
