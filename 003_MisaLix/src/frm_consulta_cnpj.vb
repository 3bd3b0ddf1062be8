''' <summary>
''' Looks up a company by its registration number (CNPJ) through a captcha page served from the host
''' in ServidorBancoGw on port PortaWamp, then copies the returned data into either the supplier
''' form or the client form. The shared FormConsultaCnpj value picks the target form twice: on load,
''' to prefill the number, and again when the reply is written. Atualizar loads a fresh captcha into
''' the embedded browser and disables the form, and the DocumentCompleted handler enables it again.
''' ConsultaCnpj checks the inputs, requests an XML reply from the processing page, fills the target
''' form's fields and then closes this form.
''' </summary>
Public Class frm_consulta_cnpj
    Dim Utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Loads a captcha first, then copies the number from the calling form only when IsNumeric
    ''' accepts it. For example, "11222333000181" is copied, while a formatted "11.222.333/0001-81"
    ''' is not numeric, so the box is left empty.
    ''' </summary>
    Private Sub frm_consulta_cnpj_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Atualizar disables the form straight away, and only the browser's DocumentCompleted
            ' handler turns it back on.
            Me.Enabled = True
            Atualizar()
            ' Any value other than these two leaves txtCNPJ as the designer set it.
            Select Case FormConsultaCnpj
                Case "FORNECEDORES"
                    If IsNumeric(frm_fornecedores.txtCPFCNPJ.Text) Then
                        txtCNPJ.Text = frm_fornecedores.txtCPFCNPJ.Text
                    Else
                        txtCNPJ.Text = ""
                    End If
                Case "CLIENTES"
                    If IsNumeric(frm_clientes.txtCPFCNPJ.Text) Then
                        txtCNPJ.Text = frm_clientes.txtCPFCNPJ.Text
                    Else
                        txtCNPJ.Text = ""
                    End If
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_consulta_cnpj_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Try
            ' Keys are ignored while a page load or a query has the form disabled, so F5 can't
            ' start a second navigation on top of one already running.
            If Me.Enabled = False Then
                Exit Sub
            End If
            If e.KeyCode = Keys.F5 Then
                Call Atualizar()
            ElseIf e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the captcha so the user gets a new image when the current one can't be read.
    ''' </summary>
    Private Sub btnAtualizarCaptcha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizarCaptcha.ItemClick
        Try
            Call Atualizar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCNPJ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCNPJ.KeyPress
        Try
            ' Each typed character is replaced by whatever SomenteNumeros returns for this key
            ' event, and that filter governs what ConsultaCnpj later checks for length and
            ' validity.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCaptcha_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCaptcha.KeyDown
        Try
            ' Pressing Enter in the captcha box submits the query, taking the same path as the
            ' search button.
            If e.KeyCode = Keys.Enter Then
                Call ConsultaCnpj()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without copying anything into the calling form.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Try
            Call Voltar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the form, calls DoEvents so the disabled state is painted, and navigates the
    ''' browser to the captcha page. It then clears the old captcha answer and puts focus on the
    ''' number box. The form is enabled again by DocumentCompleted, or by the Catch below if
    ''' anything here throws.
    ''' </summary>
    Private Sub Atualizar()
        Try
            Me.Enabled = False
            My.Application.DoEvents()

            WebBrowserCNPJCatptcha.Navigate("http://" & ServidorBancoGw & ":" & PortaWamp & "/funcoes/consulta/index.php")

            Do While WebBrowserCNPJCatptcha.ReadyState = WebBrowserReadyState.Complete
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' Scrolls the loaded page back to its left edge. If Document or Body is not yet
            ' available, the exception lands in the Catch below.
            WebBrowserCNPJCatptcha.Document.Body.ScrollLeft = 0

            ' A new page means a new image, so any answer typed for the previous one is discarded.
            txtCaptcha.Text = ""
            txtCNPJ.Select()
        Catch ex As Exception
            ' DocumentCompleted can't be relied on after a failed navigation, so this handler
            ' hides the progress bar and re-enables the form itself.
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro na geração do captcha segue o retorno:" + vbNewLine + ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Used by both the Escape key and the back button. The form is enabled before closing so it
    ''' never closes in the locked state.
    ''' </summary>
    Private Sub Voltar()
        Try
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Pesquisar()
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The counterpart of the disabling in Atualizar and ConsultaCnpj: hides the progress bar and
    ''' unlocks the form once the browser finishes loading a document.
    ''' </summary>
    Private Sub WebBrowserCNPJCatptcha_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowserCNPJCatptcha.DocumentCompleted
        prgbarra.Visible = False
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes the form without changing Enabled. ConsultaCnpj sets Enabled to True just before
    ''' calling this.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs the checks in a fixed order (number present, at least 14 characters and accepted by
    ''' ValidaCNPJ, accepted by ValidacaoCPFCNPJ, captcha present) and stops at the first failure
    ''' with focus on the bad box. It then locks the form, fetches the XML reply and writes each
    ''' "cliente" entry into the form chosen by FormConsultaCnpj.
    ''' </summary>
    Private Sub ConsultaCnpj()
        Dim xmldocumento As XDocument
        Try
            If txtCNPJ.Text = "" Then
                MsgBox("Favor informar o CNPJ para consulta", vbCritical, "Gw")
                txtCNPJ.Focus()
                Exit Sub
            Else
                ' Anything shorter than 14 characters is rejected without calling ValidaCNPJ. For
                ' example, a 13-digit entry gets the "incorreta" message, while 14 or more
                ' characters go on to ValidaCNPJ.
                If txtCNPJ.Text.Length >= 14 Then
                    If ValidaCNPJ(txtCNPJ.Text) = False Then
                        MsgBox("CNPJ informada esta incorreta.", vbCritical, "Gw")
                        txtCNPJ.Focus()
                        Exit Sub
                    End If
                Else
                    MsgBox("CNPJ informada esta incorreta.", vbCritical, "Gw")
                    txtCNPJ.Focus()
                    Exit Sub
                End If
            End If

            ' A second check through ValidacaoCPFCNPJ, with its own message, which any number must
            ' pass after ValidaCNPJ.
            If ValidacaoCPFCNPJ(txtCNPJ.Text) = False Then
                MsgBox("Cnpj inválido!", vbCritical, "Gw")
                txtCNPJ.Select()
                Exit Sub
            End If

            ' The captcha text is required because it is sent with the query.
            If txtCaptcha.Text = "" Then
                MsgBox("Favor informar o captcha para consulta", vbCritical, "Gw")
                txtCaptcha.Focus()
                Exit Sub
            End If

            ' Locks the form and shows the progress bar. DoEvents lets both repaint before the
            ' blocking XDocument.Load below.
            Me.Enabled = False
            Dim tabela As New DataTable
            prgbarra.Visible = True
            My.Application.DoEvents()

            Dim sessaofile As String = ""
            Dim sessaohttp As String = ""

            Try
            Catch ex As Exception
                prgbarra.Visible = False
                Me.Enabled = True
                MsgBox("Erro ao capturar os inputs!", vbCritical, "Gw")
                Exit Sub
            End Try

            Try
                ' XDocument.Load performs an HTTP GET on the processing page and parses the reply
                ' as XML. The captcha text and the number are appended as the CAPTCHA and CNPJ
                ' query values after sessaofile and sessaohttp.
                xmldocumento = XDocument.Load("http://" & ServidorBancoGw & ":" & PortaWamp & "/funcoes/consulta/processa.php?sessaofile=" & sessaofile & "&sessaohttp=" & sessaohttp & "&CAPTCHA=" & txtCaptcha.Text & "&CNPJ=" & txtCNPJ.Text)
            Catch ex As Exception
            End Try

            ' The reply is expected to hold "geral" elements that contain "cliente" elements.
            ' Descendants matches them at any depth, so each cliente found is handled in turn.
            For Each oElmento In xmldocumento.Descendants("geral")
                For Each ocliente In oElmento.Descendants("cliente")
                    ' Only a STATUS of exactly "OK" fills the target form. Any other text is shown
                    ' to the user, and a new captcha is loaded.
                    If ocliente.Element("STATUS") = "OK" Then
                        ' Uses the same shared value as the Load handler, so the data goes back to
                        ' the form that opened this lookup.
                        Select Case FormConsultaCnpj
                            Case "FORNECEDORES"

                                ' In the supplier branch each field has its own Try. A missing or
                                ' malformed element leaves only that field unchanged, and the
                                ' remaining fields are still filled.
                                Try
                                    ' Every value has "*" removed before RemoveAcentos. For
                                    ' example, "**" becomes empty, and here an empty opening date
                                    ' is written as empty.
                                    frm_fornecedores.txtDataAbertura.Text = IIf(ocliente.Element("DATA_DE_ABERTURA") <> "", RemoveAcentos(Replace(ocliente.Element("DATA_DE_ABERTURA"), "*", "")), "")
                                Catch ex As Exception

                                End Try

                                Try
                                    ' Uses the trade name when it is non-empty after removing "*",
                                    ' and otherwise the company name. For example, "********"
                                    ' strips to empty, so NOME_EMPRESARIAL is used. IIf evaluates
                                    ' both branches either way.
                                    frm_fornecedores.txtNome.Text = Trim(RemoveAcentos(IIf(Replace(ocliente.Element("NOME_FANTASIA"), "*", "") = "", Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""), CStr(ocliente.Element("NOME_FANTASIA")))))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtSobreNomeRazaoSocial.Text = RemoveAcentos(Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtEndereco.Text = RemoveAcentos(Replace(ocliente.Element("LOGRADOURO"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtNumero.Text = RemoveAcentos(Replace(ocliente.Element("NUMERO"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    ' The address complement also has ";" and ":" removed as well
                                    ' as "*".
                                    frm_fornecedores.txtComplemento.Text = RemoveAcentos(Replace(Replace(Replace(ocliente.Element("COMPLEMENTO"), "*", ""), ";", ""), ":", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    ' Dots and dashes are removed so the postal code is digits
                                    ' only. For example, "01.310-100" becomes "01310100".
                                    frm_fornecedores.txtCEP.Text = RemoveAcentos(Replace(Replace(Replace(ocliente.Element("CEP"), ".", ""), "-", ""), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    Dim tbmunicipio As New DataTable
                                    ' Looks up the municipality code by state and city name after
                                    ' removing "*", doubling backslashes and doubling single
                                    ' quotes inside the SQL literals. The first matching row's
                                    ' "codigo" is used, and no match leaves the code box
                                    ' unchanged.
                                    tbmunicipio = RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadastro_municipio WHERE uf = '" & Replace(Replace(Replace(ocliente.Element("UF"), "*", ""), "\", "\\"), "'", "''") & "' and municipio = '" & Replace(Replace(Replace(ocliente.Element("MUNICIPIO"), "*", ""), "\", "\\"), "'", "''") & "'")
                                    If tbmunicipio.Rows.Count > 0 Then
                                        frm_fornecedores.txtCodigoMunicipio.Text = tbmunicipio.Rows(0)("codigo")
                                    End If
                                    tbmunicipio = Nothing
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtBairro.Text = RemoveAcentos(Replace(ocliente.Element("BAIRRO_DISTRITO"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtCidade.Text = RemoveAcentos(Replace(ocliente.Element("MUNICIPIO"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.cboEstado.Text = RemoveAcentos(Replace(ocliente.Element("UF"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtEmail.Text = RemoveAcentos(Replace(ocliente.Element("ENDERECO_ELETRONICO"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    ' The area code comes from the first number. For "(11)
                                    ' 3333-4444/(11) 5555-6666", splitting on "/" gives "(11)
                                    ' 3333-4444", the part before ")" is "(11", and removing "("
                                    ' and trimming gives "11".
                                    frm_fornecedores.txtDDD.Text = Trim(RemoveAcentos(Replace(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(0), "(", ""), "*", "")))
                                Catch ex As Exception

                                End Try

                                Try
                                    ' The text after ")" in the first number, " 3333-4444", loses
                                    ' its dash and spaces to become "33334444".
                                    frm_fornecedores.txtTelefone.Text = Trim(RemoveAcentos(Replace(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(1), "*", ""), "-", "")))
                                    ' When a second number follows "/", a note such as "TELEFONE
                                    ' PARA CONTATO: 11 55556666" is written, using the first
                                    ' number's area code. Without a "/", index 1 throws, so the
                                    ' Catch skips the note but keeps the area code and phone
                                    ' already set.
                                    If Not Split(ocliente.Element("TELEFONE"), "/")(1) = Nothing Then
                                        frm_fornecedores.txtObservacao.Text = "TELEFONE PARA CONTATO: " & Trim(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(0), "(", "")) & " " & Trim(RemoveAcentos(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(1), ")")(1), "-", "")))
                                    End If
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    ' The activity, legal-nature and status fields below are
                                    ' copied as returned, with only "*" and accents removed.
                                    frm_fornecedores.txtAtividadeEconomicaPrincipal.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DA_ATIVIDADE_ECONOMICA_PRINCIPAL"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtCodigoAtividadeSecundaria.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DAS_ATIVIDADES_ECONOMICAS_SECUNDQRIAS"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtCodigoNaturezaJuridica.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DA_NATUREZA_JURIDICA"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtefr.Text = RemoveAcentos(Replace(ocliente.Element("ENTE_FEDERATIVO_RESPONSAVEL"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("SITUACAO_CADASTRAL"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtDataSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("DATA_DA_SITUACAO_CADASTRAL"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtMotivoSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("MOTIVO_DE_SITUACAO_CADASTRAL"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    frm_fornecedores.txtSituacaoEspecial.Text = RemoveAcentos(Replace(ocliente.Element("SITUACAO_ESPECIAL"), "*", ""))
                                Catch ex As Exception

                                End Try
                                
                                Try
                                    frm_fornecedores.txtDataSituacaoEspecial.Text = RemoveAcentos(Replace(ocliente.Element("DATA_DA_SITUACAO_ESPECIAL"), "*", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    ' The number written back is stripped of "/", "." and "-". For
                                    ' example, "11.222.333/0001-81" becomes "11222333000181".
                                    frm_fornecedores.txtCPFCNPJ.Text = Trim(Replace(Replace(Replace(RemoveAcentos(Replace(ocliente.Element("NUMERO_DE_INSCRICAO"), "*", "")), "/", ""), ".", ""), "-", ""))
                                Catch ex As Exception

                                End Try

                                Try
                                    ' Runs after the earlier name assignment and trims before
                                    ' comparing. A trade name of only spaces passes the untrimmed
                                    ' test above but ends up blank here, so the company name
                                    ' replaces it.
                                    If Trim(RemoveAcentos(Replace(ocliente.Element("NOME_FANTASIA"), "*", ""))) = "" Then
                                        frm_fornecedores.txtNome.Text = RemoveAcentos(Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""))
                                    End If
                                Catch ex As Exception

                                End Try

                            Case "CLIENTES"

                                ' The client branch has no per-field Try, so the first exception
                                ' jumps to the outer Catch. Fields after that point stay unfilled,
                                ' and a new captcha is loaded.
                                frm_clientes.txtDataAbertura.Text = RemoveAcentos(Replace(ocliente.Element("DATA_DE_ABERTURA"), "*", ""))
                                frm_clientes.txtNomeFantasia.Text = Trim(RemoveAcentos(IIf(Replace(ocliente.Element("NOME_FANTASIA"), "*", "") = "", Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""), CStr(ocliente.Element("NOME_FANTASIA")))))
                                frm_clientes.txtSobrenomeRazaoSocial.Text = RemoveAcentos(Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""))
                                frm_clientes.txtEndereco.Text = RemoveAcentos(Replace(ocliente.Element("LOGRADOURO"), "*", ""))
                                frm_clientes.txtNumero.Text = RemoveAcentos(Replace(ocliente.Element("NUMERO"), "*", ""))
                                frm_clientes.txtComplemento.Text = RemoveAcentos(Replace(Replace(Replace(ocliente.Element("COMPLEMENTO"), "*", ""), ";", ""), ":", ""))
                                frm_clientes.txtCEP.Text = RemoveAcentos(Replace(Replace(Replace(ocliente.Element("CEP"), ".", ""), "-", ""), "*", ""))

                                Dim tbmunicipio As New DataTable
                                ' Same municipality lookup as in the supplier branch, written to
                                ' txtCodigoMunicipal. No match leaves the field unchanged.
                                tbmunicipio = RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadastro_municipio WHERE uf = '" & Replace(Replace(Replace(ocliente.Element("UF"), "*", ""), "\", "\\"), "'", "''") & "' and municipio = '" & Replace(Replace(Replace(ocliente.Element("MUNICIPIO"), "*", ""), "\", "\\"), "'", "''") & "'")
                                If tbmunicipio.Rows.Count > 0 Then
                                    frm_clientes.txtCodigoMunicipal.Text = tbmunicipio.Rows(0)("codigo")
                                End If
                                tbmunicipio = Nothing

                                frm_clientes.txtBairro.Text = RemoveAcentos(Replace(ocliente.Element("BAIRRO_DISTRITO"), "*", ""))
                                frm_clientes.txtCidade.Text = RemoveAcentos(Replace(ocliente.Element("MUNICIPIO"), "*", ""))
                                frm_clientes.cboEstado.Text = RemoveAcentos(Replace(ocliente.Element("UF"), "*", ""))
                                frm_clientes.txtEmail.Text = RemoveAcentos(Replace(ocliente.Element("ENDERECO_ELETRONICO"), "*", ""))


                                ' The phone parsing is wrapped on its own, so a reply without a
                                ' second number doesn't abort the remaining client fields.
                                Try
                                    frm_clientes.txtDDD.Text = Trim(RemoveAcentos(Replace(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(0), "(", ""), "*", "")))
                                    frm_clientes.txtTelefone.Text = Trim(RemoveAcentos(Replace(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(1), "*", ""), "-", "")))
                                    If Not Split(ocliente.Element("TELEFONE"), "/")(1) = Nothing Then
                                        frm_clientes.txtObservacao.Text = "TELEFONE PARA CONTATO: " & Trim(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(0), ")")(0), "(", "")) & " " & Trim(RemoveAcentos(Replace(Split(Split(ocliente.Element("TELEFONE"), "/")(1), ")")(1), "-", "")))
                                    End If
                                Catch ex As Exception

                                End Try

                                frm_clientes.txtAtividadeEconomicaPrincipal.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DA_ATIVIDADE_ECONOMICA_PRINCIPAL"), "*", ""))
                                frm_clientes.txtCodigoAtividadeSecundaria.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DAS_ATIVIDADES_ECONOMICAS_SECUNDQRIAS"), "*", ""))
                                frm_clientes.txtCodigoNaturezaJuridica.Text = RemoveAcentos(Replace(ocliente.Element("CODIGO_E_DESCRICAO_DA_NATUREZA_JURIDICA"), "*", ""))
                                frm_clientes.txtefr.Text = RemoveAcentos(Replace(ocliente.Element("ENTE_FEDERATIVO_RESPONSAVEL"), "*", ""))
                                frm_clientes.txtSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("SITUACAO_CADASTRAL"), "*", ""))
                                frm_clientes.txtDataSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("DATA_DA_SITUACAO_CADASTRAL"), "*", ""))
                                frm_clientes.txtMotivoSituacaoCadastral.Text = RemoveAcentos(Replace(ocliente.Element("MOTIVO_DE_SITUACAO_CADASTRAL"), "*", ""))
                                frm_clientes.txtSituacaoEspecial.Text = RemoveAcentos(Replace(ocliente.Element("SITUACAO_ESPECIAL"), "*", ""))
                                frm_clientes.txtDataSituacaoEspecial.Text = RemoveAcentos(Replace(ocliente.Element("DATA_DA_SITUACAO_ESPECIAL"), "*", ""))
                                frm_clientes.txtCPFCNPJ.Text = Trim(Replace(Replace(Replace(RemoveAcentos(Replace(ocliente.Element("NUMERO_DE_INSCRICAO"), "*", "")), "/", ""), ".", ""), "-", ""))

                                If Trim(RemoveAcentos(Replace(ocliente.Element("NOME_FANTASIA"), "*", ""))) = "" Then
                                    frm_clientes.txtNomeFantasia.Text = RemoveAcentos(Replace(ocliente.Element("NOME_EMPRESARIAL"), "*", ""))
                                End If

                                ' The client branch also marks the record as a legal entity and
                                ' sets a fixed title that the user can't then edit.
                                frm_clientes.cboTipo.Text = "JURIDICA"

                                frm_clientes.cboTitulo.Text = "Sr(o),"
                                frm_clientes.cboTitulo.Properties.ReadOnly = True
                        End Select
                        ' After a cliente entry with status OK has been written, the form is
                        ' unlocked and closed.
                        Me.Enabled = True
                        VoltaTela()
                    Else
                        ' On a status other than OK, the form is unlocked and the returned status
                        ' text shown. The captcha is then cleared and reloaded so the user can
                        ' retry with a new image.
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no retorno do sintegra:" & vbNewLine & ocliente.Element("STATUS").Value, vbCritical, "Gw")
                        prgbarra.Visible = False
                        txtCaptcha.Text = ""
                        Atualizar()
                        txtCaptcha.Select()
                    End If
                Next
            Next
        Catch ex As Exception
            ' On any exception, the form is unlocked, the message shown and a new captcha loaded.
            ' Errors during this recovery are ignored so the handler itself never throws.
            Me.Enabled = True
            MsgBox("ocorreu um erro no retorno do sintegra segue:" + vbNewLine + ex.Message, vbCritical, "Gw")
            Try
                prgbarra.Visible = False
                txtCaptcha.Text = ""
                Atualizar()
                txtCaptcha.Focus()
            Catch ex2 As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Same path as pressing Enter in the captcha box.
    ''' </summary>
    Private Sub btnPesquisa_Click(sender As System.Object, e As System.EventArgs) Handles btnPesquisa.Click
        Call ConsultaCnpj()
    End Sub

    ''' <summary>
    ''' Checks the supplier table for the typed number and returns True to continue or False to
    ''' stop. An empty or non-numeric txtCodigo on the supplier form means a new supplier, and a
    ''' numeric one means an existing record. The cases below only look at non-deleted suppliers of
    ''' the current store (Idloja).
    ''' </summary>
    Private Function ConsultaUtilizacaoCodigoCNPJ() As Boolean
        Try
            Dim tabela As New DataTable
            If IsNumeric(txtCNPJ.Text) Then
                If Not IsNumeric(frm_fornecedores.txtCodigo.Text) Then
                    ' New supplier: if another supplier already has this number, the user may load
                    ' that record (Yes, which goes on to return True) or clear the box and return
                    ' False.
                    tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = " & "'" & Idloja & "' AND cnpj = " & "'" & txtCNPJ.Text & "'")
                    If tabela.Rows.Count > 0 Then
                        If MsgBox("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & tabela.Rows(0)("Razao") & ", deseja carregar as informações ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
                            frm_fornecedores.CarregaInformacoesFornecedores(tabela.Rows(0)("codigo"))
                            frm_fornecedores.txtNome.Focus()
                        Else
                            txtCNPJ.Text = ""
                            txtCNPJ.Focus()
                            Return False
                        End If
                    End If
                Else
                    ' Existing supplier: searches for a different record (codigo <>) with the same
                    ' number. If there is none, the user confirms the change. If one exists, the
                    ' number is cleared and the function returns False with GravacaoOK set to
                    ' False.
                    tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = " & "'" & Idloja & "' AND codigo <> '" & frm_fornecedores.txtCodigo.Text & "' and cnpj = '" & txtCNPJ.Text & "'")
                    If tabela.Rows.Count = 0 Then
                        If MsgBox("Alterar o Cadastro desse fornecedor ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = MsgBoxResult.No Then
                            txtCNPJ.Focus()
                            GravacaoOK = False
                            Return False
                        End If
                    Else
                        MsgBox("Já existe um fornecedor cadastrado com esse CNPJ. Fornecedor: " & tabela.Rows(0)("Razao") & "", vbInformation, "Gw")
                        txtCNPJ.Text = ""
                        txtCNPJ.Focus()
                        GravacaoOK = False
                        Return False
                    End If
                End If
            Else
                ' When the typed number isn't numeric, it only confirms changing the existing
                ' record named by txtCodigo. Answering No returns False and sets GravacaoOK to
                ' False.
                If IsNumeric(frm_fornecedores.txtCodigo.Text) Then
                    tabela = RealizaConecaoMysqlDataTable("SELECT * FROM gw_fornecedores WHERE excluido = 0 AND idloja = " & "'" & Idloja & "' AND codigo = " & "'" & frm_fornecedores.txtCodigo.Text & "'")
                    If tabela.Rows.Count <> 0 Then
                        If MsgBox("Alterar o Cadastro desse fornecedor ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = MsgBoxResult.No Then
                            txtCNPJ.Focus()
                            GravacaoOK = False
                            Return False
                        End If
                    End If
                End If
            End If
            tabela = Nothing
            Return True
        Catch ex As Exception
            ' Any exception shows the message and returns False, so the caller stops as it would
            ' for a rejected number.
            MsgBox("ocorreu um erro no retorno do sintegra segue:" + vbNewLine + ex.Message, vbCritical, "Gw")
            Return False
        End Try
    End Function

End Class
