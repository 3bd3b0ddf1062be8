''' <summary>
''' A login keypad form that collects a numeric code and then a password, from on-screen buttons or
''' the keyboard, and checks the pair with VerificaAcessoSistema. Every input route ends in
''' TrataTeclaDigitada: button clicks pass their Tag, Escape and Backspace on the form pass command
''' words, and Enter in the password box passes "ENTER". That method edits whichever box
''' CampoCodigoOperacao selects, and the same flag is also changed by the focus events of the two
''' boxes. FormPrincipalVendas sets the outcome. At "ABERTURA SISTEMA" a valid login opens
''' frm_checagemecf and exit ends the program; in any other mode a valid login sets autorizacaoSenha
''' and closes the form.
''' </summary>
Public Class frm_miniteclado

    ' ********************************************************************************************************************************************************
    ' VARIÁVEIS GLOBAIS DO FORMULÁRIO
    ' ********************************************************************************************************************************************************
    Dim CodigoInformado As String
    ''' <summary>
    ''' Working copies of the two boxes. TrataTeclaDigitada reloads them from txtcodigo and txtsenha
    ''' on every call, so the boxes hold the real values.
    ''' </summary>
    Dim SenhaInformada As String
    ''' <summary>
    ''' True sends keypad input to the code box and False sends it to the password box. It is set by
    ''' Load, by Enter on a non-empty code, by the reset paths and by each box's GotFocus.
    ''' </summary>
    Dim CampoCodigoOperacao As Boolean = True
    ' ********************************************************************************************************************************************************
    ' M É T O D O S
    ' ********************************************************************************************************************************************************

    Private Sub AcessoSistema()
        Try
            ' Also called by the failure and "NOVO" paths, so the title returns to this text after
            ' each reset.
            Me.Text = "Acesso " & NomeVersaoGw
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaOperacoesSistema()
        Try

            Dim versao As System.Version = My.Application.Info.Version
            ' The version label uses NomeVersaoGw; the versao value read above is not used for it.
            lblversao.Caption = NomeVersaoGw
            versao = Nothing

            ' Variavel sera preenchida de acordo em que formulario sera gerado este minit
            Select Case FormPrincipalVendas

                Case "ABERTURA SISTEMA"
                    AcessoSistema()
                ' Any mode other than startup titles the form as an identification prompt and
                ' changes the header label.
                Case Else
                    Me.Text = "Identificação"
                    LabelControl3.Text = "Sistema Garçom Web"

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_miniteclado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape and Backspace go through the same command words as the on-screen buttons, so
        ' keyboard and keypad behave alike.
        If e.KeyCode = Keys.Escape Then
            TrataTeclaDigitada("SAIR")
        End If

        If e.KeyCode = Keys.Back Then
            TrataTeclaDigitada("VOLTAR")
        End If
    End Sub
    Private Sub frm_miniteclado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub
    ''' <summary>
    ''' Clears both boxes and puts the cursor in the code box; any exception here is discarded
    ''' without logging.
    ''' </summary>
    Private Sub NovaSenha()
        Try
            txtcodigo.Text = ""
            txtsenha.Text = ""
            txtcodigo.Select()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frm_miniteclado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Resets the state first, so a reused instance starts again at code entry.
        CodigoInformado = ""
        SenhaInformada = ""
        CampoCodigoOperacao = True
        CarregaOperacoesSistema()
        NovaSenha()
        ' Runs after CarregaOperacoesSistema, so the final title is always NomeVersaoGw, whatever
        ' that method set.
        Me.Text = NomeVersaoGw
    End Sub
    Private Sub VoltaTela()
        Try

            ' Variavel sera preenchida de acordo em que formulario sera gerado este minit
            Select Case FormPrincipalVendas

                ' End stops the whole application at once; every other mode only closes this form.
                Case "ABERTURA SISTEMA"
                    End
                Case Else
                    Me.Close()

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub TrataTeclaDigitada(ValorTecla As String)
        Try
            ' ****************************************************************************************************************************************************
            ' TRATAMENTO DAS TECLAS FUNÇÃO
            ' ****************************************************************************************************************************************************

            CodigoInformado = txtcodigo.Text
            SenhaInformada = txtsenha.Text

            Select Case ValorTecla
                Case "VOLTAR"
                    If CampoCodigoOperacao = True Then
                        ' Without this guard Mid would get a length of -1 on an empty field and
                        ' throw. Example: "123" becomes "12" and "" stays "".
                        If Len(CodigoInformado) > 0 Then
                            CodigoInformado = Mid(CodigoInformado, 1, Len(CodigoInformado) - 1)
                        End If
                        txtcodigo.Text = CodigoInformado
                    Else
                        If Len(SenhaInformada) > 0 Then
                            SenhaInformada = Mid(SenhaInformada, 1, Len(SenhaInformada) - 1)
                        End If
                        txtsenha.Text = SenhaInformada
                    End If
                Case "ENTER"
                    CodigoInformado = txtcodigo.Text
                    SenhaInformada = txtsenha.Text

                    ' Enter on a non-empty code moves to the password step and clears any old
                    ' password. An empty code leaves everything as it is.
                    If CampoCodigoOperacao = True Then
                        If CodigoInformado <> "" Then
                            CampoCodigoOperacao = False
                            SenhaInformada = ""
                            txtsenha.Text = ""
                            txtsenha.Focus()
                        End If
                    Else
                        ' An empty password is ignored, so Enter alone never triggers a check.
                        If SenhaInformada <> "" Then
                            ' Variavel sera preenchida de acordo em que formulario sera gerado este minit
                            Select Case FormPrincipalVendas

                                Case "ABERTURA SISTEMA"
                                    Dim rc As Boolean

                                    ' Startup passes False as the third argument and every other
                                    ' mode passes True.
                                    rc = VerificaAcessoSistema(CodigoInformado, SenhaInformada, False)

                                    If rc = True Then
                                        ' The loading form is hidden and this form closed before
                                        ' the next form opens. Close does not leave the method, so
                                        ' the lines after it still run.
                                        frm_loadsistema.Hide()
                                        Me.Close()
                                        Dim fr As New frm_checagemecf
                                        fr.Show()
                                    Else
                                        MsgBox("Código ou Senha inválida!", vbCritical + vbOKOnly, "Gw")
                                        ' A failed check clears both values and returns to code
                                        ' entry, the same reset as "NOVO".
                                        CodigoInformado = ""
                                        SenhaInformada = ""
                                        CampoCodigoOperacao = True
                                        AcessoSistema()
                                        txtcodigo.Text = ""
                                        txtsenha.Text = ""
                                        txtcodigo.Focus()
                                    End If
                                Case Else
                                    'Mensagem pedindo senha Gerente
                                    If VerificaAcessoSistema(CodigoInformado, SenhaInformada, True) = True Then
                                        ' Set before Close so the code that opened this form can
                                        ' read the result after it closes.
                                        autorizacaoSenha = True
                                        Me.Close()
                                    Else
                                        MsgBox("Código ou Senha inválida!", vbCritical + vbOKOnly, "Gw")
                                        CodigoInformado = ""
                                        SenhaInformada = ""
                                        CampoCodigoOperacao = True
                                        AcessoSistema()
                                        txtcodigo.Text = ""
                                        txtsenha.Text = ""
                                        txtcodigo.Focus()
                                    End If

                            End Select
                        End If
                    End If
                Case "NOVO"
                    CodigoInformado = ""
                    SenhaInformada = ""
                    CampoCodigoOperacao = True
                    AcessoSistema()
                    txtcodigo.Text = ""
                    txtsenha.Text = ""
                    txtcodigo.Focus()
                Case "SAIR"
                    VoltaTela()
                ' Any value that is not a command word is appended to the active field. Example:
                ' code "12" plus Tag "7" gives "127".
                Case Else
                    If CampoCodigoOperacao = True Then
                        CodigoInformado = CodigoInformado & ValorTecla
                        txtcodigo.Text = CodigoInformado
                        txtcodigo.Focus()
                    Else
                        SenhaInformada = SenhaInformada & ValorTecla
                        txtsenha.Text = SenhaInformada
                        txtsenha.Focus()
                    End If

            End Select

            ' ****************************************************************************************************************************************************
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A logged wrapper around TrataTeclaDigitada.
    ''' </summary>
    Private Sub TeclaDigitada(ByVal ValorTecla As String)

        Try
            TrataTeclaDigitada(ValorTecla)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' ********************************************************************************************************************************************************
    ' E V E N T O S
    ' ********************************************************************************************************************************************************
    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click, SimpleButton1.Click, SimpleButton20.Click, SimpleButton17.Click, SimpleButton16.Click, SimpleButton15.Click, SimpleButton14.Click, SimpleButton13.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton10.Click, SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click
        ' One handler serves all fourteen listed buttons. Each button's Tag carries either a
        ' command word or the text to append. A button with no Tag throws on ToString, and the
        ' error is logged.
        Try
            Dim botaoSelecionado As New DevExpress.XtraEditors.SimpleButton
            botaoSelecionado = sender

            TrataTeclaDigitada(botaoSelecionado.Tag.ToString)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtcodigo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtcodigo.EditValueChanged

    End Sub

    ''' <summary>
    ''' Focus alone decides the target field, so clicking a box sends later keypad presses to that
    ''' box.
    ''' </summary>
    Private Sub txtcodigo_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtcodigo.GotFocus
        CampoCodigoOperacao = True
    End Sub

    Private Sub txtsenha_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtsenha.EditValueChanged

    End Sub

    Private Sub txtsenha_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtsenha.GotFocus
        CampoCodigoOperacao = False
    End Sub

    Private Sub txtcodigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the code box only sends Tab to move focus along the tab order. It does not
            ' run the "ENTER" path, so the empty-code check is skipped here.
            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub txtsenha_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtsenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the password box runs the full check. The box has focus, so
            ' CampoCodigoOperacao is False and the validation branch runs.
            TrataTeclaDigitada("ENTER")
        End If
    End Sub

    Private Sub txtcodigo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcodigo.KeyPress
        ' The typed character is replaced by what SomenteNumeros returns for this event. The
        ' password box uses the same filter.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtsenha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsenha.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

End Class
