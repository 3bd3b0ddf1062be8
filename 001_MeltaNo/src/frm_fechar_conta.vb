' Closes the bill of a table or card. On load the form picks card or table mode, takes a number
' already entered on the sales screen or keyboard, and may close that bill at once. Otherwise
' keys, toolbar buttons and a chain of Enter presses lead to FechaConta. FechaConta checks the
' input and the operator, finds the open order, records the closing attendant, handles reopening
' and closing without service charge, then prints either by contingency or by the normal bill
' route. Me.Enabled acts as a busy flag, and module-level variables (mode, no-service flag,
' authorization, keyboard target) carry state between this form and other code.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Printing
Imports ACBrFramework

Public Class frm_fechar_conta

    ''' <summary>
    ''' Created on first use in ConsultaOperador and set back to Nothing after each lookup, so every
    ''' lookup starts with a fresh instance.
    ''' </summary>
    Dim Operador As cls_cadastro_operadores
    ''' <summary>
    ''' Created only to record the closing attendant in FechaConta and released right after, whether
    ''' the update succeeds or throws.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Holds the operator's first name and surname after a successful ConsultaOperador. FechaConta
    ''' clears it before each operator check, so a name from an earlier code does not remain.
    ''' </summary>
    Private nomeOperadorFechaConta As String = ""

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' ContaSemServico set to True asks for closure without service charge (F8 or BarButtonItem2).
    ''' The shared flag is only ever raised here. It stays set through early validation exits and is
    ''' cleared by the success paths, by NovoForm, or when the no-service edit fails.
    ''' </summary>
    Public Sub FechaConta(ByVal ContaSemServico As Boolean)
        Dim Mensagem As String
        Dim nPedMesaCartao As String
        Try

            If FechaContaSemServico = False Then
                FechaContaSemServico = ContaSemServico
            End If

            ' Ignores calls made while a closure is already running, for example repeated Enter or
            ' function key presses after the form was disabled below.
            If Me.Enabled = False Then
                Exit Sub
            End If

            If IsNumeric(txtmesa.Text) = False Then
                MsgBox("Necessário informar o numero!", MsgBoxStyle.Critical, "Cydarel")
                txtmesa.Focus()
                Exit Sub
            End If

            ' The text is already known to be numeric, so VB converts it for the comparison. "0"
            ' is rejected and "12" passes.
            If txtmesa.Text <= 0 Then
                MsgBox("Necessário informar o numero!", MsgBoxStyle.Critical, "Cydarel")
                txtmesa.Focus()
                Exit Sub
            End If

            ' In card mode the field is disabled on load, and the headcount always comes from the
            ' card's own record, overwriting the field.
            If ModuloVendaGeral = "CARTAO" Then
                txtpessoas.Text = VendasQtdPessoasCartao(txtmesa.Text)
            End If

            ' Only table mode requires the user to type a headcount. Any other mode falls back to
            ' one person.
            If IsNumeric(txtpessoas.Text) = False Then
                If ModuloVendaGeral = "MESA" Then
                    MsgBox("Necessário informar o numero de pessoas!", MsgBoxStyle.Critical, "Cydarel")
                    txtpessoas.Select()
                    Exit Sub
                Else

                    txtpessoas.Text = "1"

                End If
            End If

            ' Same rule for zero or negative counts. For example, a card whose lookup gives "0" is
            ' closed as "1".
            If txtpessoas.Text <= 0 Then

                If ModuloVendaGeral = "MESA" Then
                    MsgBox("Necessário informar o numero de pessoas!", MsgBoxStyle.Critical, "Cydarel")
                    txtpessoas.Select()
                    Exit Sub
                Else
                    txtpessoas.Text = "1"
                End If
            End If

            ' When closing per operator is enabled, the code must match a registered operator. A
            ' blank or unknown code returns focus to the code field and nothing is changed.
            If ConfiguracaoSistema.Geral.FecharContaPorOperador = True Then

                nomeOperadorFechaConta = ""

                If Not ConsultaOperador(True) Then
                    txtCodigoAtendente.Focus()
                    Exit Sub
                End If


            End If

            ' Only the exact reply "LIVRE" lets the closure continue. Any other text is shown to
            ' the user as the reason for blocking.
            If (ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA") Then
                Mensagem = ConsultaMesaCartaoBloqueado(txtmesa.Text)
                If Mensagem <> "LIVRE" Then
                    MsgBox(Mensagem, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
            End If

            ' The form stays disabled from here while the database and printer work runs. The exit
            ' paths below turn it back on before returning.
            Me.Enabled = False

            'verificando se existe pedido em aberto
            nPedMesaCartao = VendasObterNumeroPedidoMesaCartao(txtmesa.Text, False)

            ' A non-numeric order number means the table or card has no open order.
            If IsNumeric(nPedMesaCartao) = False Then
                Me.Enabled = True
                MsgBox("Não há movimento lançado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' The attendant is written to the order before any reopen or print. If that update
            ' throws, its message is shown and the closure stops.
            If ConfiguracaoSistema.Geral.FecharContaPorOperador = True Then
                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                utilitarios.FechaConta.CodigoOperador = txtCodigoAtendente.Text
                utilitarios.FechaConta.NumeroPedido = nPedMesaCartao
                utilitarios.FechaConta.NumeroMesaCartao = txtmesa.Text
                Try
                    utilitarios.FechaConta.AlteraAtendenteFechaConta()
                Catch ex As Exception
                    utilitarios = Nothing
                    Me.Enabled = True
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End Try
                utilitarios = Nothing
            End If
            

            ' For an account that is already closed, the default answer is No. No clears the
            ' fields for a new number. Yes needs the profile check for "caixa_reaberturamesa", and
            ' autorizacaoSenha is reset first so only that check can allow the flow to go on.
            If VendasVerificaMesaCartaoFechado(txtmesa.Text, False) = True Then

                If MsgBox("Esta fechada(o) você deseja reabrir?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then

                    autorizacaoSenha = False
                    FormPrincipalVendas = "caixa_reaberturamesa"
                    If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                        If Not VendasReabreMesaCartaoFechado(txtmesa.Text) Then
                            Me.Enabled = True
                            MsgBox("Ocorreu um erro na edição deste cartão!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If
                    End If

                    ' The flow continues only if autorizacaoSenha became True during the check
                    ' above. The account is then printed again along the normal path.
                    If Not autorizacaoSenha Then
                        Me.Enabled = True
                        Exit Sub
                    End If
                Else

                    txtmesa.Text = ""
                    txtpessoas.Text = ""
                    txtCodigoAtendente.Text = ""

                    Me.Enabled = True

                    txtmesa.Focus()

                    Exit Sub

                End If
            End If

            ' Closing without service needs its own "sem_servico" authorization, and both the
            ' access check and the flag must pass. The flag is reset afterwards so it does not
            ' carry over to the next request.
            If FechaContaSemServico = True Then

                autorizacaoSenha = False
                FormPrincipalVendas = "sem_servico"
                If Not VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                    Me.Enabled = True
                    Exit Sub
                End If

                If Not autorizacaoSenha Then
                    Me.Enabled = True
                    Exit Sub
                End If

                autorizacaoSenha = False

            End If

            ' Any emitter model other than "ECF" forces the contingency route. With "ECF",
            ' ImpressaoContingenciaConta keeps whatever value it already had.
            If ModeloEmissorCupomFiscal <> "ECF" Then

                ImpressaoContingenciaConta = "1"

            End If

            ' Contingency route in this order: apply the no-service edit, record the account as
            ' closed with its headcount, print the bill with the cashier and store numbers, update
            ' the closed record, then reset the form through NovoForm. The return values of these
            ' calls are not checked.
            If ImpressaoContingenciaConta = "1" Then

                If FechaContaSemServico = True Then
                    If Not VendasMesaCartaoSemServico(txtmesa.Text) Then
                        FechaContaSemServico = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro na edição sem serviço,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                End If

                VendasGravaMesaCartaoFechado(txtmesa.Text, txtpessoas.Text)

                VendasImpressoraContingencia(MdlLicenca.NumeroCaixa, MdlLicenca.Idloja, "MESA", "MESA", txtmesa.Text, "CONTA", nPedMesaCartao)


                VendasEditaMesaCartaoFechado(txtmesa.Text, txtpessoas.Text)

                NovoForm()
            Else

                ' Normal route: the same no-service edit, then VendasImprimeContaMesaCartao. If it
                ' returns False, the form is re-enabled with the fields kept so the user can
                ' retry.
                If FechaContaSemServico = True Then
                    If Not VendasMesaCartaoSemServico(txtmesa.Text) Then
                        FechaContaSemServico = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro na edição sem serviço,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                End If

                If VendasImprimeContaMesaCartao(txtmesa.Text, txtpessoas.Text) Then

                Else
                    Me.Enabled = True
                    Exit Sub

                End If
            End If

            ' Success cleanup. It matches NovoForm and clears the no-service flag, so the next
            ' account starts with normal settings.
            txtpessoas.Text = ""
            txtmesa.Text = ""
            txtCodigoAtendente.Text = ""
            FechaContaSemServico = False
            Me.Enabled = True

            txtmesa.Focus()

        Catch ex As Exception
            ' Errors are logged. The form is not re-enabled here.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to its empty, enabled state with focus on the number field and the
    ''' no-service request cleared.
    ''' </summary>
    Private Sub NovoForm()
        Try
            Me.Enabled = True
            FechaContaSemServico = False
            txtCodigoAtendente.Text = ""
            txtmesa.Text = ""
            txtpessoas.Text = ""

            txtmesa.Focus()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub
    ''' <summary>
    ''' The number from MesaCartaoInformadoTeclado takes priority over the sales screen's card
    ''' field. Card mode assumes one person. Table mode reads the headcount from the open order for
    ''' that number. The closure starts on its own only when that headcount is numeric, so a table
    ''' without one waits for the user.
    ''' </summary>
    Private Sub CarregaDadosInformadoForm()
        Try

            'carrega dados do informado na tela cartao/Mesa/Comanda 
            If IsNumeric(frm_vendas_balcao.txtcartao.Text) = True Or IsNumeric(MesaCartaoInformadoTeclado) = True Then

                If IsNumeric(MesaCartaoInformadoTeclado) = True Then
                    txtmesa.Text = MesaCartaoInformadoTeclado
                Else
                    txtmesa.Text = frm_vendas_balcao.txtcartao.Text
                End If


                If ModuloVendaGeral = "CARTAO" Then

                    txtpessoas.Text = "1"

                Else

                    If IsNumeric(MesaCartaoInformadoTeclado) = True Then
                        txtpessoas.Text = VendasObterNumeroPessoasMesa(VendasObterNumeroPedidoMesaCartao(MesaCartaoInformadoTeclado, True))
                    Else
                        txtpessoas.Text = VendasObterNumeroPessoasMesa(VendasObterNumeroPedidoMesaCartao(frm_vendas_balcao.txtcartao.Text, True))
                    End If
                End If

                If IsNumeric(txtpessoas.Text) = True Then

                    FechaConta(False)

                End If

            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the code is numeric and the operator loads. exibirMsg controls only
    ''' the "not registered" message; a lookup exception is always shown. The outer catch logs the
    ''' error, and the function then falls through to False.
    ''' </summary>
    Public Function ConsultaOperador(ByVal exibirMsg As Boolean) As Boolean
        Try

            If IsNumeric(txtCodigoAtendente.Text) = True Then

                If IsNothing(Operador) Then Operador = New cls_cadastro_operadores

                Operador.CodigoOperador = txtCodigoAtendente.Text

                Try

                    If Not Operador.CarregaDadosOperador Then
                        If exibirMsg = True Then MsgBox("Operador não cadastrado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    Else
                        nomeOperadorFechaConta = Operador.Nome & " " & Operador.SobreNome
                    End If

                Catch ex As Exception
                    Operador = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End Try

                Operador = Nothing
                Return True

            End If

            Return False

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    Private Sub frm_fechar_conta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Me.Enabled = True

            ' Marks the number field as the active target of the virtual keyboard. Each GotFocus
            ' handler below changes this value for its own field.
            FormTecladoVirtual = "FECHA CONTA MESA"

            ' The mini keyboard is embedded as a child control inside panteclado rather than
            ' opened as a separate window. Clearing the panel first keeps only one instance there.
            Dim mini As New frm_mini_teclado_geral
            mini.TopLevel = False
            panteclado.Controls.Clear()
            panteclado.Controls.Add(mini)
            mini.Show()

            txtmesa.Text = ""
            txtpessoas.Text = ""
            txtCodigoAtendente.Text = ""


            ' The attendant field is shown only when closing per operator is configured, matching
            ' the check in FechaConta.
            If ConfiguracaoSistema.Geral.FecharContaPorOperador = True Then
                lycAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lycAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' Card settings take precedence. Both other branches choose table mode, so any
            ' non-card setup works as tables.
            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                ModuloVendaGeral = "CARTAO"
            Else
                If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                    ModuloVendaGeral = "MESA"
                Else
                    ModuloVendaGeral = "MESA"
                End If
            End If

            ' The label shows which number is expected. In card mode the headcount is disabled
            ' because FechaConta looks it up from the card.
            Select Case ModuloVendaGeral

                Case "CARTAO"
                    lblcartao.Text = "Nº CARTÃO"

                    txtpessoas.Enabled = False

                Case "MESA"
                    lblcartao.Text = "Nº MESA"
                    txtpessoas.Enabled = True
            End Select


            'carrega dados do informado na tela cartao/Mesa/Comanda ira chamar a funçao de fechar conta
            CarregaDadosInformadoForm()

            ' Runs after the possible automatic closure, which may leave the number field empty
            ' and ready for the next account.
            If txtmesa.Enabled = True Then
                txtmesa.Select()
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Esc closes the form, F7 closes the bill normally, and F8 closes it without service. None of
    ''' them act while a closure has the form disabled.
    ''' </summary>
    Private Sub frm_fechar_conta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F7 Then
            FechaConta(False)
        End If

        If e.KeyCode = Keys.F8 Then
            FechaConta(True)
        End If


    End Sub
    ''' <summary>
    ''' Toolbar shortcut matching F8: closes without service charge.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        FechaConta(True)
    End Sub
    ''' <summary>
    ''' Clears any non-numeric content, such as pasted text, that gets past the KeyPress filter.
    ''' </summary>
    Private Sub txtmesa_EditValueChanged(sender As Object, e As EventArgs) Handles txtmesa.EditValueChanged
        If IsNumeric(txtmesa.Text) = False Then
            txtmesa.Text = ""
        End If
    End Sub
    Private Sub txtmesa_GotFocus(sender As Object, e As EventArgs) Handles txtmesa.GotFocus
        FormTecladoVirtual = "FECHA CONTA MESA"
    End Sub
    ''' <summary>
    ''' Enter moves through the fields. In card mode it goes to the attendant code or closes
    ''' directly. In table mode it goes to the headcount first.
    ''' </summary>
    Private Sub txtmesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtmesa.KeyDown
        If e.KeyCode = Keys.Enter Then

            Select Case ModuloVendaGeral

                Case "CARTAO"
                    If ConfiguracaoSistema.Geral.FecharContaPorOperador = True Then
                        txtCodigoAtendente.Focus()
                    Else
                        FechaConta(False)
                    End If

                Case "MESA"

                    txtpessoas.Focus()

            End Select

        End If
    End Sub
    Private Sub txtmesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmesa.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub
    Private Sub txtpessoas_EditValueChanged(sender As Object, e As EventArgs) Handles txtpessoas.EditValueChanged
        If IsNumeric(txtpessoas.Text) = False Then
            txtpessoas.Text = ""
        End If
    End Sub
    Private Sub txtpessoas_GotFocus(sender As Object, e As EventArgs) Handles txtpessoas.GotFocus
        FormTecladoVirtual = "FECHA CONTA PESSOAS"
    End Sub
    ''' <summary>
    ''' After the headcount, Enter asks for the attendant code when required, or else closes the
    ''' bill.
    ''' </summary>
    Private Sub txtpessoas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtpessoas.KeyDown
        If e.KeyCode = Keys.Enter Then

            If ConfiguracaoSistema.Geral.FecharContaPorOperador = True Then
                txtCodigoAtendente.Focus()
            Else
                FechaConta(False)
            End If

        End If
    End Sub
    Private Sub txtpessoas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtpessoas.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub
    ''' <summary>
    ''' Toolbar shortcut matching Esc.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub
    ''' <summary>
    ''' Toolbar shortcut matching F7: normal closure.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.FechaConta(False)
    End Sub

#Region " fechamento conta "

    Private Sub txtCodigoAtendente_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoAtendente.GotFocus
        FormTecladoVirtual = "FECHA CONTA ATENDENTE"
    End Sub

    ''' <summary>
    ''' Enter on the attendant code starts the closure, which checks the operator again with
    ''' messages on.
    ''' </summary>
    Private Sub txtCodigoAtendente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoAtendente.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.FechaConta(False)
        End If
    End Sub

    Private Sub txtCodigoAtendente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoAtendente.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Each edit runs a silent lookup that updates nomeOperadorFechaConta for a valid code. The
    ''' result is ignored, so invalid codes are reported only when the closure runs.
    ''' </summary>
    Private Sub txtCodigoAtendente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoAtendente.EditValueChanged
        ConsultaOperador(False)
    End Sub

#End Region

End Class
