' Prepares and checks supplier quotation emails for this form. On load it builds the grids and
' loads sent quotations, filled quotations and their products. In verification mode it then stops;
' otherwise it fills the sender, the subject, the supplier grid and a saved or default body. The
' cotacao and utilitarios fields are created when needed and set to Nothing after use, so each
' call starts with fresh objects. The contact helpers trim, uppercase and pass names and emails
' through RemoveAcentos before comparing or storing them in gw_contatos_gerais, so the stored text
' must be in that same form to match.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.Parameters
Imports MySql.Data.MySqlClient

Partial Public Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs txtRementente and the supplier grid already filled, which Load does before calling it.
    ''' A saved 'Compras Conteúdo' favorite for this store and sender email supplies the body and
    ''' triggers per-supplier lookups; without one, the body is built from FormChamaEmail.
    ''' </summary>
    Private Sub CarregaFavorito()
        Try
            Dim msg_email As String
            Dim ds_email_favotito As New DataTable
            Dim ds_email_vendedor_fornecedor As New DataTable

            ' Clearing first stops a body from an earlier sender from surviving when the lookup
            ' finds nothing usable.
            txtCorpoEmail.Text = ""
            ds_email_favotito = RealizaConecaoMysqlDataTable("SELECT conteudo FROM gw_favorito WHERE excluido = 0 AND idloja ='" & Idloja & "' AND setor = 'Compras Conteúdo' AND email = '" & MySqlHelper.EscapeString(txtRementente.Text) & "'")
            If ds_email_favotito.Rows.Count > 0 Then
                ' Only the first matching favorite row is used; any further rows for the same
                ' sender are ignored.
                txtCorpoEmail.Text = ds_email_favotito.Rows(0)("conteudo")

                ' Runs one query per grid row, keyed by the row's Id; with three suppliers that is
                ' three queries. A row with no 'Envio Email Fornecedor' favorite keeps its current
                ' Vendedor and Email.
                For f = 0 To grdViewFornecedoresCotacao.RowCount - 1
                    ds_email_vendedor_fornecedor = RealizaConecaoMysqlDataTable("SELECT conteudo, email FROM gw_favorito WHERE excluido = 0 AND idloja ='" & Idloja & "' AND setor = 'Envio Email Fornecedor' AND codigo_fornecedor = '" & grdViewFornecedoresCotacao.GetRowCellValue(f, "Id") & "'")
                    If ds_email_vendedor_fornecedor.Rows.Count > 0 Then
                        grdViewFornecedoresCotacao.SetRowCellValue(f, "Vendedor", ds_email_vendedor_fornecedor.Rows(0)("conteudo"))
                        grdViewFornecedoresCotacao.SetRowCellValue(f, "Email", ds_email_vendedor_fornecedor.Rows(0)("email"))
                    End If
                Next

            Else
                ' The brace placeholder is put into the body as literal text, followed by the
                ' user, department, phone, trade name and address.
                If FormChamaEmail = "COTACAO" Then
                    msg_email = "Segue link para o devido preenchimento dos dados" & vbNewLine & vbNewLine & "{LINK PARA PREENCHIMENTO}" & vbNewLine & vbNewLine & NomeUsuarioAbertura & vbNewLine & "Dep. Compras" & vbNewLine & "Email:" & txtRementente.Text & vbNewLine & "Tel:" & TelefoneEmpresa & vbNewLine & NomeFantasia & vbNewLine & EnderecoEmpresa
                End If

                If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                    msg_email = "Segue em anexo Pedido de Compra no Formato PDF." & vbNewLine & vbNewLine & NomeUsuarioAbertura & vbNewLine & "Dep. Compras" & vbNewLine & "Email:" & txtRementente.Text & vbNewLine & "Tel:" & TelefoneEmpresa & vbNewLine & NomeFantasia & vbNewLine & EnderecoEmpresa
                End If
                ' When FormChamaEmail matches neither value, msg_email stays Nothing and the body
                ' ends up empty.
                txtCorpoEmail.Text = msg_email
            End If
        Catch ex As Exception
            ' Errors are reported and the body may stay partly filled.
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after confirmation. The check is handed to cotacao, which gets the store id and
    ''' the progress-bar helper. The grids are then reloaded in order: sent, filled, then products,
    ''' which read the focused row of the filled grid.
    ''' </summary>
    Public Sub VerificaPreenchimentoCotacao()
        Try
            Dim processoVerificacao As Boolean

            ' No is the default button. Declining does nothing.
            If MsgBox("Você confirma a verificação do preenchimento das cotações?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ' Existing instances are reused; a new one is made only when the field is Nothing.
                If IsNothing(cotacao) Then cotacao = New cls_compras_cotacao_email
                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

                ' The form stays disabled during the whole check so no other action can start.
                Me.Enabled = False
                utilitarios.BarraProgressoInicializa(Me)

                cotacao.IdLojaCadastro = Idloja
                cotacao.UtilitariosBarra = utilitarios
                ' The inner Try lets the progress bar close and the form re-enable even when the
                ' check or a reload throws.
                Try
                    processoVerificacao = cotacao.VerificaPreenchimentoCotacao
                    ' A False result shows no message, but the three grids are still reloaded.
                    If processoVerificacao = True Then
                        MsgBox("Foram encontrada(s) cotações,operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If

                    CarregaInformacoesCotacaoEnviadas()
                    CarregaInformacoesPreenchidas()
                    CarregaProdutosPreenchidos()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
                utilitarios.BarraProgressoFecha()
                Me.Enabled = True
                ' Both fields are cleared so the next run builds new objects with no leftover
                ' properties.
                utilitarios = Nothing
                cotacao = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the product grid for the focused row of the filled-quotations grid. It uses that row's
    ''' supplier code and quotation number. With no rows or no focused row nothing runs, and the
    ''' product grid keeps its previous data.
    ''' </summary>
    Public Sub CarregaProdutosPreenchidos()
        Try
            Dim LinhaAlterada As DataRow

            If grdViewPreenchidas.RowCount > 0 Then
                LinhaAlterada = grdViewPreenchidas.GetFocusedDataRow
                If Not IsNothing(LinhaAlterada) Then
                    If IsNothing(cotacao) Then cotacao = New cls_compras_cotacao_email

                    cotacao.IdLojaCadastro = Idloja
                    cotacao.CodigoFornecedor = LinhaAlterada("Código Fornecedor").ToString
                    cotacao.NumeroCotacao = LinhaAlterada("Nº Cotação").ToString
                    grdControlProdutoPreenchidos.DataSource = cotacao.CarregaInformacoesProdutosPreenchidas()
                    grdViewProdutoPreenchidos.BestFitColumns()
                    ' This also drops an instance made by VerificaPreenchimentoCotacao, which
                    ' calls this method last before its own cleanup.
                    cotacao = Nothing
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one row's Enviar cell is "1". The loop does not stop at the first
    ''' match. An empty grid gives False, and so does an error, because Exit Function returns the
    ''' default Boolean.
    ''' </summary>
    Public Function VerificaGridFornecedor() As Boolean
        Try
            Dim fornecedorSelecionado As Boolean
            fornecedorSelecionado = False

            For i = 0 To grdViewFornecedoresCotacao.RowCount - 1
                If grdViewFornecedoresCotacao.GetRowCellValue(i, "Enviar") = "1" Then
                    fornecedorSelecionado = True
                End If
            Next
            Return fornecedorSelecionado
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' The address is lowercased before validation. On failure, focus goes back to the sender box
    ''' so the user can fix it; an error also yields False.
    ''' </summary>
    Private Function VerificaEmailRementente() As Boolean
        Try
            If ValidaEmail(LCase(txtRementente.Text)) <> True Then
                MsgBox("E-Mail do rementente não é válido. Operação cancelada.")
                txtRementente.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Performs no check and returns True in every case.
    ''' </summary>
    Private Function VerificaEmailDestinatario() As Boolean
        Try
            Return True
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' If a supplier purchase contact with this email exists under either sector name, all such
    ''' rows are renamed to the seller's name unless one already has it. If none exists and the
    ''' email isn't empty, a new contact is created.
    ''' </summary>
    Private Sub AlteraNoVendedor(ByVal codigoFornecedor As Double, ByVal NomeVendedor As String, ByVal EmailFornecedor As String)
        Try
            Dim ds_email_vendedor As New DataTable
            Dim ds_verifica_email_vendedor As New DataTable

            NomeVendedor = Trim(RemoveAcentos(UCase(NomeVendedor)))
            EmailFornecedor = Trim(RemoveAcentos(UCase(EmailFornecedor)))

            ds_email_vendedor = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS' and email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "'")
            If ds_email_vendedor.Rows.Count > 0 Then
                ' The name is normalised again, but it already is, so the value doesn't change.
                ds_verifica_email_vendedor = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS'  and email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "' AND nome_contato = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(NomeVendedor)))) & "'")
                ' The update runs only when no contact with this email already has this same
                ' name.
                If ds_verifica_email_vendedor.Rows.Count = 0 Then
                    ' The UPDATE changes every matching row for this email, not just one, and its
                    ' return value is ignored.
                    RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET nome_contato = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(NomeVendedor)))) & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS'  and email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "'")
                End If
            Else
                ' An empty email skips creation, so no contact is created without an address.
                If EmailFornecedor <> "" Then
                    CadastraContatoFornecedor(codigoFornecedor, NomeVendedor, EmailFornecedor)
                End If
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same contact lookup as AlteraNoVendedor. A match sets email to the value it already
    ''' matched. With no match, a contact is created only when a seller name is given, so callers
    ''' that leave out the optional name never create one.
    ''' </summary>
    Private Sub AlteraEmailFornecedor(ByVal codigoFornecedor As Double, ByVal EmailFornecedor As String, Optional ByVal NomeVendedor As String = "")
        Try
            Dim ds_email_vendedor As New DataTable
            Dim ds_verifica_email_vendedor As New DataTable

            NomeVendedor = Trim(RemoveAcentos(UCase(NomeVendedor)))
            EmailFornecedor = Trim(RemoveAcentos(UCase(EmailFornecedor)))

            ds_email_vendedor = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS' AND email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "'")
            If ds_email_vendedor.Rows.Count > 0 Then
                ds_verifica_email_vendedor = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS' AND email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "'")
                If ds_verifica_email_vendedor.Rows.Count > 0 Then
                    RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_setor = '" & codigoFornecedor & "' AND (descricao_setor = 'Cadastro Fornecedores' OR descricao_setor = 'Fornecedores') AND tipo_contato = 'COMPRAS' AND email = '" & MySqlHelper.EscapeString(EmailFornecedor) & "'")
                End If
            Else
                If NomeVendedor <> "" Then
                    CadastraContatoFornecedor(codigoFornecedor, NomeVendedor, EmailFornecedor)
                End If
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds a cls_cadastro_contato for this store in the Fornecedores sector with contact type
    ''' "COMPRAS", the normalised name and email, and empty strings for the other text fields.
    ''' Nothing else is done with the instance after it is constructed.
    ''' </summary>
    Private Sub CadastraContatoFornecedor(ByVal codigoFornecedor As Double, ByVal NomeVendedor As String, ByVal EmailFornecedor As String)
        Try
            Dim ContatoFornecedor As New cls_cadastro_contato(Idloja, SetorCadastroContatos.Fornecedores, codigoFornecedor, 0, Trim(RemoveAcentos(UCase(NomeVendedor))), "", "", "", "COMPRAS", Trim(RemoveAcentos(UCase(EmailFornecedor))), "")
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Checks are run in order: vendor null, vendor empty, email null, email empty. The first
    ''' failure shows a message, focuses the grid and returns False. The DBNull test runs before
    ''' each empty-string test, so the string comparison only sees non-null values. An error also
    ''' yields False.
    ''' </summary>
    Private Function ValidaFornecedorEnviarEmail(ByVal linha As Double) As Boolean
        Try
            If IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(linha, "Vendedor")) = True Then
                MsgBox("Nome do vendedor do Fornecedor " & grdViewFornecedoresCotacao.GetRowCellValue(linha, "Fornecedor") & " não informado.", MsgBoxStyle.Critical, "Gw")
                grdViewFornecedoresCotacao.Focus()
                Return False
            End If

            If grdViewFornecedoresCotacao.GetRowCellValue(linha, "Vendedor") = "" Then
                MsgBox("Nome do vendedor do Fornecedor " & grdViewFornecedoresCotacao.GetRowCellValue(linha, "Fornecedor") & " não informado.", MsgBoxStyle.Critical, "Gw")
                grdViewFornecedoresCotacao.Focus()
                Return False
            End If

            If IsDBNull(grdViewFornecedoresCotacao.GetRowCellValue(linha, "Email")) = True Then
                MsgBox("E-mail do Fornecedor " & grdViewFornecedoresCotacao.GetRowCellValue(linha, "Fornecedor") & " não informado.", MsgBoxStyle.Critical, "Gw")
                grdViewFornecedoresCotacao.Focus()
                Return False
            End If

            If grdViewFornecedoresCotacao.GetRowCellValue(linha, "Email") = "" Then
                MsgBox("E-Mail do Fornecedor " & grdViewFornecedoresCotacao.GetRowCellValue(linha, "Fornecedor") & " não informado.", MsgBoxStyle.Critical, "Gw")
                grdViewFornecedoresCotacao.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' F5 sends and Esc leaves, the same actions as the two toolbar buttons; both keys are checked
    ''' independently.
    ''' </summary>
    Private Sub frm_email_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                EnviarEmail()
            End If
            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The grids are built and loaded before the mode check, so verification mode still shows sent
    ''' and filled quotations.
    ''' </summary>
    Private Sub frm_email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dsGridVendedores As DataTable

            CriaEstruturaGrid()
            CarregaInformacoesCotacaoEnviadas()
            CarregaInformacoesPreenchidas()
            CarregaProdutosPreenchidos()

            ' Verification mode hides the send group and tab and returns, skipping sender,
            ' subject, supplier and body setup.
            If FormChamaEmail = "VERIFICAÇÃO DE PREENCIMENTO DE COTAÇÃO" Then
                rpGroupEnviar.Visible = False
                Aba_Envio.PageVisible = False
                Exit Sub
            Else
                rpGroupEnviar.Visible = True
                Aba_Envio.PageVisible = True
                Aba_Envio.Show()
                LimparTela()
                CarregaCombo()
                dsGridVendedores = New DataTable

                chkReceberConfirmacaoEmail.Checked = False
                chkReceberCopia.Checked = False

                ' A non-numeric value is replaced by the current store; a numeric value is kept,
                ' since the equal case reassigns the same number.
                If IsNumeric(FormChamaEmailIdLoja) = True Then
                    If FormChamaEmailIdLoja = Idloja Then
                        FormChamaEmailIdLoja = Idloja
                    End If
                Else
                    FormChamaEmailIdLoja = Idloja
                End If

                ' Reads the opening user's purchase contacts that have both SMTP server and port
                ' filled, with no store filter. With several rows the loop overwrites the box, so
                ' the last row wins; with none, the sender stays as LimparTela left it.
                dsGridVendedores = RealizaConecaoMysqlDataTable("SELECT email FROM gw_contatos_gerais WHERE excluido = 0 AND codigo_setor = '" & CodigoUsuarioAbertura & "' AND (descricao_setor = 'Cadastro Operadores' OR descricao_setor = 'Operadores') AND tipo_contato = 'COMPRAS' AND email_smtp <> '' AND email_porta <> ''")
                If dsGridVendedores.Rows.Count > 0 Then
                    For f = 0 To dsGridVendedores.Rows.Count - 1
                        txtRementente.Text = dsGridVendedores.Rows(f)("email")
                    Next
                End If

                If FormChamaEmail = "COTACAO" Then
                    ' The quotation number is read from the frm_cotacao_compras default instance,
                    ' so that form must hold the current quotation.
                    txtAssunto.Text = "Cotação de Compra Nº " & frm_cotacao_compras.txtNumeroCotacao.Text & " " & NomeFantasia & ""
                    CarregaFornecedoresCotacao()
                End If

                If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                    txtAssunto.Text = "Confirmação de pedido " & NomeFantasia & ""
                    CarregaFornecedoresCotacao()
                End If

                ' Runs last because it reads the sender address and writes into the supplier grid
                ' loaded above.
                CarregaFavorito()
                txtAssunto.Focus()
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" & vbNewLine & Err.Description & vbNewLine & ".", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same path as pressing F5.
    ''' </summary>
    Private Sub btnEnviar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviar.ItemClick
        EnviarEmail()
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
End Class
