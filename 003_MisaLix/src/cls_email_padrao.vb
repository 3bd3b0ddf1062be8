' Builds and sends outgoing email, and stores and loads each operator's mail account settings in
' the gw_email_configuracao table. ObterDadosEmailEnvio reads the sector in
' ConfiguracaoSistema.Email and calls one of the CarregaInformacao methods, which fill the
' recipient, subject, attachment list and body editor. EnviaEmail then puts those values into a
' MailMessage and sends it through SmtpClient. The account values it uses (sender, password,
' server, port) come from CarregaConfiguracaoEmail, which must run before sending, or are set
' directly. GravaConfigEmail saves them back to the table. Attachment paths travel as one string
' joined by "|".
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Public Class cls_email_padrao

    ''' <summary>
    ''' Created on first use by CarregaInformacaoNfeEmissao and set back to Nothing at the end of
    ''' it, so each NF-e load starts from a new instance.
    ''' </summary>
    Private nfe As cls_nfe

    ''' <summary>
    ''' Created on demand by several methods. GravaConfigEmail clears it afterwards, and the other
    ''' methods create it again when they need it.
    ''' </summary>
    Private utilitarios As cls_utilitarios

    Private orcamento As cls_orcamento

    Private clientes As cls_cadastro_cliente

    Public Property SenhaEmail As String

    Public Property RequerAutenticacao As Boolean

    Public Property PortaSmtp As String

    Public Property Smtp As String

    Public Property IdLojaCadastro As Integer

    Public Property ArquivoAnexo As String

    Public Property NumeroEmail As Double

    Public Property Html As Boolean

    Public Property CorpoEmail As DevExpress.XtraRichEdit.RichEditControl

    Public Property Assunto As String

    ''' <summary>
    ''' An HTML body given as text, sent when there is no CorpoEmail editor.
    ''' </summary>
    Public Property CorpoEmailSimples As String

    ''' <summary>
    ''' The monthly billing's settings kept with the account: chart of accounts and payment form
    ''' (joined by "|"), and the subject and text of the overdue notice.
    ''' </summary>
    Public Property PlanoConta As String
    Public Property FormaRecebimento As String
    Public Property AssuntoAviso As String
    Public Property CorpoAviso As String

    ''' <summary>
    ''' Holds several addresses joined by ";". Each part that is not blank is added to CC as written.
    ''' </summary>
    Public Property EmailCopia As String

    Public Property EmailDestinatario As String

    Public Property EmailRemetente As String

    ''' <summary>
    ''' A null value becomes an empty string before escaping, so the SQL built around it always
    ''' receives a quoted string and never the text of a null.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' The methods below assign the underscore fields, which are the backing fields of the matching
    ''' auto-properties. VB names are not case-sensitive, so _emailDestinatario is the same field as
    ''' the one behind EmailDestinatario.
    ''' </summary>
    Public Sub ObterDadosEmailEnvio()
        Try
            ' A sector that no Case matches leaves every field as it was. VisualizadorPdf sets
            ' only the attachment and an empty body, so the recipient and subject must already be
            ' set.
            Select Case ConfiguracaoSistema.Email.SetorEmail
                Case SetorEmail.Nfe
                    CarregaInformacaoNfeEmissao()

                Case SetorEmail.NfeGestorDanfeXml
                    CarregaInformacaoNfeGestorDanfeXml()

                Case SetorEmail.Orcamento
                    CarregaInformacaoOrcamento()

                Case SetorEmail.VisualizadorPdf
                    _arquivoAnexo = ConfiguracaoSistema.Email.ArquivoEnvio
                    _corpoEmail = New DevExpress.XtraRichEdit.RichEditControl
                    _corpoEmail.Text = ""
            End Select

        Catch ex As Exception
            ' Rewrapped, so callers receive a plain Exception that carries only the original
            ' message.
            Throw New Exception(ex.Message)


        End Try

    End Sub

    Public Sub CarregaInformacaoOrcamento()
        Try
            If IsNothing(orcamento) Then
                orcamento = New cls_orcamento
            End If
            ' The store comes from the global Idloja, not from the IdLojaCadastro property of this
            ' class.
            orcamento.IdLojaCadastro = CInt(Idloja)
            orcamento.NumeroOrcamento = ConfiguracaoSistema.Email.NumeroReferencia
            ' If the quote cannot be loaded, this throws, and no field below is changed.
            If Not orcamento.CarregaVariaveisOrcamento(False, False) Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento!")
            End If

            ' The recipient is the contact email of the quote's customer.
            _emailDestinatario = orcamento.Cliente.EmailContato
            _assunto = "Orçamento Nº: " & ConfiguracaoSistema.Email.NumeroReferencia
            _arquivoAnexo = ConfiguracaoSistema.Email.ArquivoEnvio
            _corpoEmail = New DevExpress.XtraRichEdit.RichEditControl
            _corpoEmail.Text = ""

        Catch ex As Exception
            Throw New Exception(ex.Message)


        End Try
    End Sub

    ''' <summary>
    ''' Sets no recipient, so EmailDestinatario keeps whatever value it already held. The body is
    ''' signed with the global RazaoSocial, not with an issuer name read from an invoice.
    ''' </summary>
    Public Sub CarregaInformacaoNfeGestorDanfeXml()
        Try

            _assunto = "Reenvio de Danfe e Xml NFe"
            _arquivoAnexo = ConfiguracaoSistema.Email.ArquivoEnvio
            _corpoEmail = New DevExpress.XtraRichEdit.RichEditControl
            _corpoEmail.Text = "<p><b>Prezado Sr(a),</b></p>" & vbNewLine &
                                    "<p>Você está recebendo a(s) Nota(s) Fiscal(is) Eletrônica(s) </b>." & vbNewLine &
                                    "<p><i>Podemos conceituar a Nota Fiscal Eletrônica como um documento de existência apenas digital, emitido e armazenado eletronicamente, com o intuito de documentar, para fins fiscais, uma operação de circulação de mercadorias, ocorrida entre as partes. Sua validade jurídica garantida pela assinatura digital do remetente (garantia de autoria e de integridade) e recepção, pelo Fisco, do documento eletrônico, antes da ocorrência do Fato Gerador.</i></p>" & vbNewLine &
                                    "<p><i>Os registros fiscais e contábeis devem ser feitos, a partir do próprio arquivo da NF-e, anexo neste e-mail, ou utilizando o DANFE, que representa graficamente a Nota Fiscal Eletrônica. A validade e autenticidade deste documento eletrônico pode ser verificada no site nacional do projeto (www.nfe.fazenda.gov.br), através da chave de acesso contida no DANFE.</i></p>" & vbNewLine &
                                        "<p><i>Para poder utilizar os dados descritos do DANFE na escrituração da NF-e, tanto o contribuinte destinatário, como o contribuinte emitente, terão de verificar a validade da NF-e. Esta validade está vinculada à efetiva existência da NF-e nos arquivos da SEFAZ, e comprovada através da emissão da Autorização de Uso.</i></p>" & vbNewLine &
                                        "<p><b>O DANFE não é uma nota fiscal, nem substitui uma nota fiscal, servindo apenas como instrumento auxiliar para consulta da NF-e no Ambiente Nacional.</b></p>" & vbNewLine &
                                        "<p>Para mais detalhes, consulte: <a href='http://www.nfe.fazenda.gov.br/portal/Default.aspx'>www.nfe.fazenda.gov.br</a></p>" & vbNewLine &
                                    "<br /><p>Atenciosamente,<p>" & RazaoSocial & "</p>" &
                                    "<p><i>Sistema " & NomeVersaoGw & " www.sistemagestao.example</i></p>"

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters. The identification data must be loaded before the downloads,
    ''' because they need ChaveNfe and caminhoProvedor. The issuer and totals must be loaded before
    ''' the body is built, because it uses xNome and vNF.
    ''' </summary>
    Public Sub CarregaInformacaoNfeEmissao()
        Try

            If IsNothing(nfe) Then
                nfe = New cls_nfe
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            nfe.Destinatario.IdLojaCadastro = ConfiguracaoSistema.Email.IdLojaCadastro
            nfe.Destinatario.NumeroControle = ConfiguracaoSistema.Email.NumeroReferencia
            ' The recipient comes from the invoice's addressee record, found by store and control
            ' number.
            _emailDestinatario = nfe.Destinatario.ObterEmailDestinatario
            _assunto = "Emissão de Nota Fiscal Eletrônica (NF-e)"
            nfe.Indentificacao.IdLojaCadastro = ConfiguracaoSistema.Email.IdLojaCadastro
            nfe.Indentificacao.NumeroControle = ConfiguracaoSistema.Email.NumeroReferencia
            nfe.Indentificacao.CarregaDadosIndentificacao()
            'verfica se os arquivos XML e DANFE estão na pasta temp
            utilitarios.DownloadArquivo("http://" & ServidorBancoGw & ":" & PortaWamp & "/" & nfe.Indentificacao.caminhoProvedor & "/" & nfe.Indentificacao.ChaveNfe & "-nfe.xml", Application.StartupPath & "\Tempimg\" & nfe.Indentificacao.ChaveNfe & "-nfe.xml")
            utilitarios.DownloadArquivo("http://" & ServidorBancoGw & ":" & PortaWamp & "/" & nfe.Indentificacao.caminhoProvedor & "/" & nfe.Indentificacao.ChaveNfe & ".pdf", Application.StartupPath & "\Tempimg\" & nfe.Indentificacao.ChaveNfe & ".pdf")
            ' Two paths joined by "|". EnviaEmail splits on that character, so this gives exactly
            ' two attachments: the XML first, then the PDF.
            _arquivoAnexo = Application.StartupPath & "\Tempimg\" & nfe.Indentificacao.ChaveNfe & "-nfe.xml" & "|" & Application.StartupPath & "\Tempimg\" & nfe.Indentificacao.ChaveNfe & ".pdf"
            nfe.Emitente.IdLojaCadastro = ConfiguracaoSistema.Email.IdLojaCadastro
            nfe.Emitente.NumeroControle = ConfiguracaoSistema.Email.NumeroReferencia
            nfe.Emitente.CarregaInformacaoEmitente()
            nfe.NfeTotais.IdLojaCadastro = ConfiguracaoSistema.Email.IdLojaCadastro
            nfe.NfeTotais.NumeroControle = ConfiguracaoSistema.Email.NumeroReferencia
            nfe.NfeTotais.ObterTotalNfe()
            _corpoEmail = New DevExpress.XtraRichEdit.RichEditControl
            _corpoEmail.Text = "<p><b>Prezado Sr(a),</b></p>" & vbNewLine &
                                "<p>Você está recebendo a Nota Fiscal Eletrônica número <b>" & nfe.Indentificacao.NumeroNotaFiscal & "</b>, série <b>" & nfe.Indentificacao.NumeroSerie & "</b> de <b>" & nfe.Emitente.xNome & "</b>, no valor de <b>R$ " & FormataMoedaBrasil2CasasDecimais(nfe.NfeTotais.vNF) & "</b>. Junto com a mercadoria, você receberá também um DANFE (Documento Auxiliar da Nota Fiscal Eletrônica), que acompanha o trânsito das mercadorias.</p>" & vbNewLine &
                                        "<p><i>Podemos conceituar a Nota Fiscal Eletrônica como um documento de existência apenas digital, emitido e armazenado eletronicamente, com o intuito de documentar, para fins fiscais, uma operação de circulação de mercadorias, ocorrida entre as partes. Sua validade jurídica garantida pela assinatura digital do remetente (garantia de autoria e de integridade) e recepção, pelo Fisco, do documento eletrônico, antes da ocorrência do Fato Gerador.</i></p>" & vbNewLine &
                                        "<p><i>Os registros fiscais e contábeis devem ser feitos, a partir do próprio arquivo da NF-e, anexo neste e-mail, ou utilizando o DANFE, que representa graficamente a Nota Fiscal Eletrônica. A validade e autenticidade deste documento eletrônico pode ser verificada no site nacional do projeto (www.nfe.fazenda.gov.br), através da chave de acesso contida no DANFE.</i></p>" & vbNewLine &
                                        "<p><i>Para poder utilizar os dados descritos do DANFE na escrituração da NF-e, tanto o contribuinte destinatário, como o contribuinte emitente, terão de verificar a validade da NF-e. Esta validade está vinculada à efetiva existência da NF-e nos arquivos da SEFAZ, e comprovada através da emissão da Autorização de Uso.</i></p>" & vbNewLine &
                                        "<p><b>O DANFE não é uma nota fiscal, nem substitui uma nota fiscal, servindo apenas como instrumento auxiliar para consulta da NF-e no Ambiente Nacional.</b></p>" & vbNewLine &
                                        "<p>Para mais detalhes, consulte: <a href='http://www.nfe.fazenda.gov.br/portal/Default.aspx'>www.nfe.fazenda.gov.br</a></p>" & vbNewLine &
                                        "<br /><p>Atenciosamente,<p>" & nfe.Emitente.xNome & "</p>" &
                                        "<p><i>Sistema " & NomeVersaoGw & " www.sistemagestao.example</i></p>"

            nfe = Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Uses whatever the load methods and CarregaConfiguracaoEmail left in the fields. The Using
    ''' blocks dispose the message, which releases the attachment files, and the client, even when
    ''' Send fails.
    ''' </summary>
    Public Sub EnviaEmail()
        Try
            ' Create the (from, to) address
            Using message As New MailMessage(_emailRemetente, _emailDestinatario)

            ' Add subject and body text
            message.Subject = _assunto
            ' Set first as a plain body. The exporter below writes the editor's content into the
            ' message.
            message.Body = CorpoEmailSimples

            If _emailCopia <> "" Then
                Dim myEmail() As String = Strings.Split(_emailCopia, ";")
                If myEmail.Length > 0 Then
                    For i As Integer = 0 To myEmail.Length - 1
                        ' An empty segment (a trailing or doubled ";") names no copy.
                        If Trim(myEmail(i)) <> "" Then message.CC.Add(myEmail(i))
                    Next
                End If
            End If

            ' Set the format of the mail message body as HTML
            Dim mailMessageExporter As New RichEditMailMessageExporter(_corpoEmail, message)
            ' Converts the content of the RichEditControl into the message body.
            mailMessageExporter.Export()

            Using mySmtpClient As New SmtpClient(_smtp)

            If _arquivoAnexo <> "" Then
                ' Unlike the CC loop, no part is skipped here. Every piece between "|" signs is
                ' opened as a file path.
                Dim myEmail() As String = Strings.Split(_arquivoAnexo, "|")
                If myEmail.Length > 0 Then
                    For i As Integer = 0 To myEmail.Length - 1
                        message.Attachments.Add(New Attachment(myEmail(i)))
                    Next
                End If
            End If
            ' A port value that is not numeric makes CInt throw, and the error reaches the caller
            ' through the Catch below.
            mySmtpClient.Port = CInt(_portaSmtp)
            mySmtpClient.EnableSsl = _requerAutenticacao
            ' Logs in with the sender's address as the user name and the password that
            ' CarregaConfiguracaoEmail decrypted.
            mySmtpClient.Credentials = New System.Net.NetworkCredential(_emailRemetente, _senhaEmail)
            ' Sends the email
            mySmtpClient.Send(message)
            End Using
            End Using
        Catch ex As Exception
            ' Every failure in sending, including bad addresses, files or port, is reported under
            ' this email-provider heading, followed by the original message.
            Throw New Exception("Ocorreu um erro no seu Provedor de Email segue o retorno abaixo:" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves settings as one row per store and operator: it finds the row, or creates it and looks
    ''' it up again, and then updates it by id.
    ''' </summary>
    Public Sub GravaConfigEmail()
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            Dim table As New DataTable
            Dim idConfigEmail As Double = 0
            ' The True argument encrypts the password. CarregaConfiguracaoEmail passes False to
            ' the same method to get the plain text back.
            Dim senhaCrip As String = utilitarios.XmlCriptografarDados(_senhaEmail, True)
            table = RealizaConecaoMysqlDataTable("select id from gw_email_configuracao where idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "'")
            If table.Rows.Count > 0 Then
                idConfigEmail = CDbl(table.Rows(0)("id"))
            Else
                ' The insert writes only the key columns. The SELECT that follows it fetches the
                ' id the new row received.
                RealizaConecaoMysqlDataTable("insert into gw_email_configuracao (idloja,numero_caixa,codigo_operador,nome_operador) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "')")
                table = RealizaConecaoMysqlDataTable("select id from gw_email_configuracao where idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "'")
                If table.Rows.Count > 0 Then
                    idConfigEmail = CDbl(table.Rows(0)("id"))
                Else
                    ' The row was neither found nor created, so nothing is updated.
                    Throw New Exception("Não foi possível selecionar a configuração do email,operação cancelada!")
                End If

            End If

            ' The flag is stored as "0" or "1", which CBool reads back as False or True.
            RealizaConecaoMysqlDataTable("update gw_email_configuracao set email='" & EscapaSql(_emailRemetente) & "',senha='" & EscapaSql(senhaCrip) & "',smtp='" & EscapaSql(_smtp) & "',porta='" & EscapaSql(_portaSmtp) & "',requer_autenticacao='" & IIf(_requerAutenticacao = False, "0", "1") & "' where id='" & idConfigEmail & "'")
            ' The message texts and billing settings are passed as parameters, with @p0 as the id.
            ' Properties left as Nothing are written as empty strings.
            ConsultaMysqlParametros("update gw_email_configuracao set assunto=@p1,corpo=@p2,plano_conta=@p3,forma_recebimento=@p4,assunto_aviso=@p5,corpo_aviso=@p6 where id=@p0",
                                    idConfigEmail, If(Assunto, ""), If(CorpoEmailSimples, ""), If(PlanoConta, ""), If(FormaRecebimento, ""), If(AssuntoAviso, ""), If(CorpoAviso, ""))
            utilitarios = Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Returns False and changes nothing when the store and operator have no row. When several rows
    ''' exist, only the first is read.
    ''' </summary>
    Public Function CarregaConfiguracaoEmail() As Boolean
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            Dim table As New DataTable
            table = RealizaConecaoMysqlDataTable("select * from gw_email_configuracao where idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "'")
            If table.Rows.Count > 0 Then
                ' CStr throws on a database null in email, senha, smtp or porta. The later columns
                ' use ToString, so a null there becomes an empty string.
                _emailRemetente = CStr(table.Rows(0)("email"))
                _senhaEmail = utilitarios.XmlCriptografarDados(CStr(table.Rows(0)("senha")), False)
                _smtp = CStr(table.Rows(0)("smtp"))
                _portaSmtp = CStr(table.Rows(0)("porta"))
                ' The value is stored as "0" or "1" by GravaConfigEmail.
                _requerAutenticacao = CBool(table.Rows(0)("requer_autenticacao"))
                ' Overwrites any subject set earlier, so the load methods that set the subject
                ' must run after this one.
                _assunto = table.Rows(0)("assunto").ToString
                CorpoEmailSimples = table.Rows(0)("corpo").ToString
                PlanoConta = table.Rows(0)("plano_conta").ToString
                FormaRecebimento = table.Rows(0)("forma_recebimento").ToString
                AssuntoAviso = table.Rows(0)("assunto_aviso").ToString
                CorpoAviso = table.Rows(0)("corpo_aviso").ToString
                Return True

            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


End Class
