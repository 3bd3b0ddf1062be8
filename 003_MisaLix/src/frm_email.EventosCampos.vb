' Event handlers for an email and quotation form. They keep the operator's purchasing contact
' email in gw_contatos_gerais matched to the sender box, check and save edits to the supplier
' grid's Email and Vendedor cells, and pass button and grid events on to routines of the same
' partial class. A grid edit goes through ValidaEmail, is written with AlteraEmailFornecedor or
' AlteraNoVendedor, and is then stored as a favourite by GravaEmailFavoritoFornecedor. Handlers
' wrapped in Try report failures in a message box instead of rethrowing.
Imports System.ComponentModel
Imports MisaLix.InteroperabilidadeECF
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports MySql.Data.MySqlClient

Partial Public Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the sender box loses focus and does nothing while it is empty. An address that
    ''' fails ValidaEmail is cleared and focus is sent back to the box. The address is lowercased
    ''' only for the check and is stored as typed.
    ''' </summary>
    Private Sub txtRementente_LostFocus(sender As Object, e As EventArgs) Handles txtRementente.LostFocus
        Try
            If Not txtRementente.Text = "" Then
                If Not ValidaEmail(LCase(Me.txtRementente.Text)) Then
                    MsgBox("Email informado invalido", vbCritical, "Gw")
                    Me.txtRementente.Text = ""
                    Me.txtRementente.Focus()
                    Exit Sub
                End If
                ' Looks for the operator's COMPRAS contact, keyed by store, by operator code used
                ' as codigo_setor, and by the sector 'Cadastro Operadores'. If one exists it is
                ' updated, otherwise a new row is inserted.
                Dim dt As New DataTable
                dt = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(Idloja) & "' AND codigo_setor = '" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' AND descricao_setor = 'Cadastro Operadores' AND tipo_contato = 'COMPRAS'")
                If dt.Rows.Count > 0 Then
                    Dim emails As New DataTable
                    ' Runs the same filter plus the typed email, so the UPDATE below runs only
                    ' when the stored address differs from the typed one.
                    emails = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(Idloja) & "' AND codigo_setor = '" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' AND descricao_setor = 'Cadastro Operadores' AND tipo_contato = 'COMPRAS' AND email = '" & MySqlHelper.EscapeString(txtRementente.Text) & "'")
                    If emails.Rows.Count <= 0 Then
                        ' The WHERE clause has no id, so every active row that matches the
                        ' operator filter gets the new address.
                        RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET email = '" & MySqlHelper.EscapeString(txtRementente.Text) & "' WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(Idloja) & "' AND codigo_setor = '" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' AND descricao_setor = 'Cadastro Operadores' AND tipo_contato = 'COMPRAS'")
                    End If
                Else
                    ' Creates the contact with the operator code in both codigo_operador and
                    ' codigo_setor, which lets the two SELECTs above find it next time.
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_contatos_gerais " _
                                                 & "(datahora, codigo_operador, nome_operador, idloja, codigo_setor, descricao_setor, tipo_contato, email, conexao, nome_contato)" _
                                                 & "VALUES " _
                                                 & "('" & ObterDataHoraPadraoMysql() & "', '" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "', " _
                                                 & "'" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', '" & MySqlHelper.EscapeString(Idloja) & "', '" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "'," _
                                                 & " 'Cadastro Operadores', 'COMPRAS', '" & MySqlHelper.EscapeString(txtRementente.Text) & "', 'FIXO', '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "')")
                End If
            End If

        Catch ex As Exception
            ' Err.Description is the VB runtime's text for the exception caught here.
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached to an event some other way.
    ''' </summary>
    Private Sub btnVisualizarDocumento_Click(sender As Object, e As EventArgs)
        VisualizarDocumento()
    End Sub


    Private Sub cboFormato_SelectedValueChanged(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Before the Vendedor editor opens, this stores the focused supplier's Id in
    ''' vCodigoFornecedorCarrega and fills the salesperson list for that supplier. Other columns and
    ''' empty grids are left alone.
    ''' </summary>
    Private Sub grdViewFornecedoresCotacao_ShowingEditor(sender As Object, e As CancelEventArgs) Handles grdViewFornecedoresCotacao.ShowingEditor
        Try
            Dim View = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If View.FocusedColumn.FieldName = "Vendedor" Then
                If grdViewFornecedoresCotacao.RowCount <= 0 Then
                    Exit Sub
                End If
                Dim dr As DataRow = grdViewFornecedoresCotacao.GetFocusedDataRow()
                If IsNothing(dr) Then
                    Exit Sub
                End If
                vCodigoFornecedorCarrega = dr("Id")
                CarregaComboLista(vCodigoFornecedorCarrega)
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    Private Sub grdViewFornecedoresCotacao_ShownEditor(sender As Object, e As EventArgs) Handles grdViewFornecedoresCotacao.ShownEditor

    End Sub

    ''' <summary>
    ''' Validates the cell being committed, one column at a time. For Email it sets e.Valid False
    ''' with a column error on an invalid address, and saves a valid one. For Vendedor it rejects
    ''' null or empty names and may rewrite the row from a composite choice. For Enviar it accepts
    ''' the edit but flags blank Vendedor or Email cells.
    ''' </summary>
    Private Sub grdViewFornecedoresCotacao_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdViewFornecedoresCotacao.ValidatingEditor
        Try
            If grdViewFornecedoresCotacao.RowCount < 0 Then Exit Sub

            Dim drGrREc As DataRow = grdViewFornecedoresCotacao.GetFocusedDataRow()
            If IsNothing(drGrREc) Then
                Exit Sub
            End If

            Dim View = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If View.FocusedColumn.FieldName = "Email" Then
                If Not ValidaEmail(LCase(e.Value)) Then
                    e.Valid = False
                    View.SetColumnError(grdViewFornecedoresCotacao.Columns("Email"), "Email digitado não e valido.")
                Else
                    If e.Value = "" Then
                        e.Valid = False
                        View.SetColumnError(grdViewFornecedoresCotacao.Columns("Email"), "Email digitado não e valido.")
                    End If

                    ' A null salesperson cell still lets the email be saved, with an empty
                    ' salesperson name.
                    If Not IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Vendedor")) Then
                        ' The Vendedor cell is split on "|" and only the first part is used as the
                        ' name, so a stored composite value still gives a plain name.
                        AlteraEmailFornecedor(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Id"), e.Value, Split(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Vendedor"), "|")(0))
                        GravaEmailFavoritoFornecedor(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Id"), e.Value, Split(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Vendedor"), "|")(0))
                    Else
                        AlteraEmailFornecedor(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Id"), e.Value, "")
                    End If
                    e.Valid = True
                End If

            Else
                ' Accepts columns other than Email here. The Vendedor block below can still turn
                ' this to False.
                e.Valid = True
            End If
            If View.FocusedColumn.FieldName = "Vendedor" Then
                If IsDBNull(e.Value) Then
                    e.Valid = False
                    View.SetColumnError(grdViewFornecedoresCotacao.Columns("Vendedor"), "Nome do vendedor e um campo obrigatorio.")
                Else
                    If e.Value = "" Then
                        e.Valid = False
                        View.SetColumnError(grdViewFornecedoresCotacao.Columns("Vendedor"), "Nome do vendedor e um campo obrigatorio.")
                    End If

                    If Not IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email")) Then
                        Dim contatos As New DataTable
                        If e.Value <> "" Then
                            If Split(e.Value, "|").Length > 2 Then
                                Dim novoNome As String = Split(e.Value, "|")(0)
                                Dim NovoEmail As String = Split(e.Value, "|")(1)
                                Dim Codigo As String = Split(e.Value, "|")(2)
                                ' Contact 42 is used only if it is an active supplier contact
                                ' whose codigo_setor equals this row's Id. This keeps a row from
                                ' taking a contact that belongs to another supplier.
                                contatos = RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE excluido = 0 AND codigo_setor = '" & MySqlHelper.EscapeString(CStr(drGrREc("Id"))) & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND id = '" & MySqlHelper.EscapeString(Codigo) & "'")
                                If contatos.Rows.Count > 0 Then
                                    ' Writes the chosen name and address into the row, so the
                                    ' Email cell read below may already hold the new address.
                                    grdViewFornecedoresCotacao.SetRowCellValue(View.FocusedRowHandle, "Vendedor", novoNome)
                                    grdViewFornecedoresCotacao.SetRowCellValue(View.FocusedRowHandle, "Email", NovoEmail)
                                    GravaEmailFavoritoFornecedor(drGrREc("Id"), NovoEmail, novoNome)
                                End If
                            End If
                        End If
                        contatos = Nothing
                        ' The salesperson is saved only when the row has a non-empty email.
                        ' Split(e.Value, "|")(0) gives the name whether the value was composite or
                        ' plain.
                        If grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email") <> "" Then
                            AlteraNoVendedor(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Id"), Split(e.Value, "|")(0), grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email"))
                            GravaEmailFavoritoFornecedor(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Id"), grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email"), Split(e.Value, "|")(0))
                        End If
                    End If
                    e.Valid = True
                End If

            ElseIf View.FocusedColumn.FieldName <> "Email" Then
                e.Valid = True
            End If


            ' Enviar edits are always accepted. The column errors only mark a missing salesperson
            ' or email and do not block the change.
            If View.FocusedColumn.FieldName = "Enviar" Then
                e.Valid = True
                ' A null cell and an empty string both count as missing, checked separately
                ' because comparing a DBNull to "" would throw.
                If Not IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Vendedor")) Then
                    If grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Vendedor") = "" Then
                        View.SetColumnError(grdViewFornecedoresCotacao.Columns("Vendedor"), "Nome do vendedor e um campo obrigatorio.")
                    End If
                Else
                    View.SetColumnError(grdViewFornecedoresCotacao.Columns("Vendedor"), "Nome do vendedor e um campo obrigatorio.")
                End If
                If Not IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email")) Then
                    If grdViewFornecedoresCotacao.GetRowCellValue(View.FocusedRowHandle, "Email") = "" Then
                        View.SetColumnError(grdViewFornecedoresCotacao.Columns("Email"), "Email digitado não e valido.")
                    End If
                Else
                    View.SetColumnError(grdViewFornecedoresCotacao.Columns("Email"), "Email digitado não e valido.")
                End If

            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub


    ''' <summary>
    ''' Passes the click to GravaFavorito. Its errors are shown, not raised.
    ''' </summary>
    Private Sub btnGravaFavorito_Click(sender As Object, e As EventArgs) Handles btnGravaFavorito.Click
        Try
            GravaFavorito()
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Passes the click to CarregaFavorito, with the same error handling.
    ''' </summary>
    Private Sub btnCarregaFavorito_Click(sender As Object, e As EventArgs) Handles btnCarregaFavorito.Click
        Try
            CarregaFavorito()
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbCrLf & "" & Err.Description & vbCrLf & ".", vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Not wrapped in Try, so VerificaPreenchimentoCotacao must handle its own errors.
    ''' </summary>
    Private Sub btnVerificarPreenchimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerificarPreenchimento.ItemClick
        VerificaPreenchimentoCotacao()
    End Sub

    ''' <summary>
    ''' A click on the filled quotations grid reloads the products for the row now in focus.
    ''' </summary>
    Private Sub grdControlPreenchidas_Click(sender As Object, e As EventArgs) Handles grdControlPreenchidas.Click
        CarregaProdutosPreenchidos()
    End Sub

    ''' <summary>
    ''' Handles only Up and Down, on key release, so the product list follows keyboard movement
    ''' through the grid just as it follows clicks.
    ''' </summary>
    Private Sub grdControlPreenchidas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPreenchidas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosPreenchidos()
        End If
    End Sub
End Class
