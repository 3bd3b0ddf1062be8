' Fiscal menu actions for a DevExpress form, split into ECF reports, Z reduction and SAT requests.
' For ECF reports, radio options pick the range (dates with optdata, COO numbers with optreducao)
' and the output (printer with optimpressora, otherwise a timestamped file in the folder typed in
' txtlocal). Each long operation follows the same order: disable the form, show a progress bar,
' pump messages, make the blocking call, then restore the controls, and every Catch restores them
' too. SAT actions send a request path to SatOperacoes and read its reply from the shared
' SatMensagemOperacao. The range fields also filter their input and record their focus in
' FormTecladoVirtual.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Newtonsoft.Json

Partial Public Class frm_menufiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Delegates to LeituraLMFS so the report logic stays apart from the button.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        LeituraLMFS()
    End Sub

    ''' <summary>
    ''' Runs the LMFS report for the selected range, either printed by the ECF or mirrored to a text
    ''' file, then clears the range fields so the next report starts empty.
    ''' </summary>
    Private Sub LeituraLMFS()
        Try
            ' Builds the file-name suffix from unpadded date and time parts, so day 5 adds "5" and
            ' second 30 adds "30"; the parts are joined with no separators.
            Dim NomeBackup = CStr(DateTime.Now.Day) + CStr(DateTime.Now.Month) + CStr(DateTime.Now.Year) + CStr(DateTime.Now.Hour) + CStr(DateTime.Now.Minute) + CStr(DateTime.Now.Second)
            ' The leading backslash lets the suffix be appended directly to a folder path that has
            ' no trailing separator.
            NomeBackup = "\LMFS" & NomeBackup & ".txt"
            If optdata.Checked Then
                ' ChecagemData returning False aborts here, before the form is disabled, so
                ' nothing needs restoring.
                If ChecagemData() = False Then Exit Sub
                If optimpressora.Checked Then
                    ' The form is disabled before the ECF call so the user cannot start a second
                    ' command while the device is busy.
                    Me.Enabled = False
                    prgbarra.Visible = True
                    ' DoEvents lets the progress bar paint before the synchronous ECF call blocks
                    ' the UI thread.
                    Application.DoEvents()
                    ' CDate parses the picker text with the current culture, and a parse failure
                    ' goes to the Catch, which restores the form.
                    EcfBase.PafMF_LMFS_Impressao(CDate(dtpinicio.Text), CDate(dtpfinal.Text))
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                Else
                    ' The file branches refuse to run without a destination folder, because the
                    ' path is txtlocal.Text plus the suffix.
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' The full path is txtlocal.Text joined to NomeBackup, so a folder of C:\x
                    ' yields C:\x\LMFS followed by the timestamp and .txt.
                    EcfBase.PafMF_LMFS_Espelho(CDate(dtpinicio.Text), CDate(dtpfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    ' The success message is built before txtlocal is cleared, so it still shows
                    ' the full path that was written.
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If
            ElseIf optreducao.Checked Then
                ' In COO mode, ChecagemCoo guards the numeric range in the same way ChecagemData
                ' guards dates.
                If ChecagemCoo() = False Then Exit Sub
                If optimpressora.Checked Then
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' CInt passes the start and end COO numbers, which selects the integer
                    ' overload rather than the date one.
                    EcfBase.PafMF_LMFS_Impressao(CInt(txtinicio.Text), CInt(txtfinal.Text))
                    prgbarra.Visible = False
                    Me.Enabled = True
                    txtinicio.Text = ""
                    txtfinal.Text = ""
                Else
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    EcfBase.PafMF_LMFS_Espelho(CInt(txtinicio.Text), CInt(txtfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    txtinicio.Text = ""
                    txtfinal.Text = ""
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If
            ElseIf optimpressora.Checked Then
            Else

            End If

        Catch ex As Exception
            ' The Catch shows the progress bar hidden and the form enabled again whatever step
            ' failed, so the menu is not left locked.
            prgbarra.Visible = False
            Me.Enabled = True
            ' Err.Description holds the message of the caught exception here.
            MsgBox("Ocorreu um erro segue o retorno:" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to EspelhoMfd.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        EspelhoMfd()
    End Sub
    ''' <summary>
    ''' Writes the MFD mirror for a date or COO range to a timestamped ESPELHOMFD file, using the
    ''' same validation and UI-locking order as LeituraLMFS.
    ''' </summary>
    Private Sub EspelhoMfd()
        Try
            Dim NomeBackup = CStr(DateTime.Now.Day) + CStr(DateTime.Now.Month) + CStr(DateTime.Now.Year) + CStr(DateTime.Now.Hour) + CStr(DateTime.Now.Minute) + CStr(DateTime.Now.Second)
            NomeBackup = "\ESPELHOMFD" & NomeBackup & ".txt"
            ' Selecting optarquivo before the branches are evaluated steers this routine toward
            ' the file output.
            optarquivo.Checked = True
            If optdata.Checked Then
                If ChecagemData() = False Then Exit Sub
                If optimpressora.Checked Then
                Else
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' Only the file path is passed on; the device call creates the file itself.
                    EcfBase.PafMF_MFD_Espelho(CDate(dtpinicio.Text), CDate(dtpfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If
            ElseIf optreducao.Checked Then
                If ChecagemCoo() = False Then Exit Sub
                If optimpressora.Checked Then
                Else
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' The COO overload of PafMF_MFD_Espelho receives integer bounds parsed by
                    ' CInt, so non-numeric text raises and goes to the Catch.
                    EcfBase.PafMF_MFD_Espelho(CInt(txtinicio.Text), CInt(txtfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    txtinicio.Text = ""
                    txtfinal.Text = ""
                    ' txtlocal is cleared only after it has been used in the message, forcing a
                    ' new folder choice next time.
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If

            ElseIf optimpressora.Checked Then
            Else

            End If

        Catch ex As Exception
            ' The same restore order as the other report routines keeps the form usable after an
            ' ECF error.
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro segue o retorno:" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ArquivoMfd.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ArquivoMfd()
    End Sub

    ''' <summary>
    ''' Produces the MFD file in the Cotepe 1704 layout for a date or COO range, saved under an
    ''' ARQUIVOMFD timestamped name in the chosen folder.
    ''' </summary>
    Private Sub ArquivoMfd()
        Try
            Dim NomeBackup = CStr(DateTime.Now.Day) + CStr(DateTime.Now.Month) + CStr(DateTime.Now.Year) + CStr(DateTime.Now.Hour) + CStr(DateTime.Now.Minute) + CStr(DateTime.Now.Second)
            NomeBackup = "\ARQUIVOMFD" & NomeBackup & ".txt"
            ' As in EspelhoMfd, optarquivo is set first so the file branch is the one taken.
            optarquivo.Checked = True
            If optdata.Checked Then
                If ChecagemData() = False Then Exit Sub
                If optimpressora.Checked Then
                Else
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' PafMF_MFD_Cotepe1704 takes the date bounds and the destination path; the
                    ' form stays disabled until it returns.
                    EcfBase.PafMF_MFD_Cotepe1704(CDate(dtpinicio.Text), CDate(dtpfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If
            ElseIf optreducao.Checked Then
                If ChecagemCoo() = False Then Exit Sub
                If optimpressora.Checked Then
                Else
                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' The integer overload is chosen by the CInt arguments, which mirrors the date
                    ' call above.
                    EcfBase.PafMF_MFD_Cotepe1704(CInt(txtinicio.Text), CInt(txtfinal.Text), txtlocal.Text + NomeBackup)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    '............selecao do periodo
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    txtinicio.Text = ""
                    txtfinal.Text = ""
                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf + txtlocal.Text + NomeBackup, vbInformation + vbOKOnly, "Cydarel")
                    txtlocal.Text = ""
                End If

            ElseIf optimpressora.Checked Then
            Else

            End If

        Catch ex As Exception
            ' The Catch restores the progress bar and the form before reporting Err.Description.
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro segue o retorno:" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ReducaoZ.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ReducaoZ()
    End Sub


    ''' <summary>
    ''' Issues a Z reduction only after two separate Yes answers, since the prompts warn that it
    ''' blocks the fiscal day of the ECF.
    ''' </summary>
    Private Sub ReducaoZ()
        Try
            ' DefaultButton2 makes No the default, so pressing Enter cannot confirm the reduction
            ' by accident.
            If MsgBox("Você deseja realmente efetuar a REDUÇÃO Z, este procedimento irá BLOQUEAR O DIA FISCAL DO ECF." & vbCrLf & "VOCÊ CONFIRMA O BLOQUEIO DO ECF?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                ' The second prompt is nested, so answering No to either prompt leaves without
                ' touching the device.
                If MsgBox("Ultíma pergunta você realmente confirma o BLOQUEIO DO ECF?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                    Me.Enabled = False
                    prgbarra.Visible = True
                    Application.DoEvents()
                    ' The call blocks while the progress bar stays visible, because DoEvents ran
                    ' just before it.
                    EcfBase.ReducaoZ()
                    prgbarra.Visible = False
                    Me.Enabled = True
                End If
            End If

        Catch Err1 As Exception
            ' The error is shown before the controls are restored, so the form stays disabled
            ' until the message is closed.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Cydarel")
            prgbarra.Visible = False
            Me.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Clears the field whenever its text is not numeric, which also catches pasted text that
    ''' KeyPress filtering would miss.
    ''' </summary>
    Private Sub txtinicio_EditValueChanged(sender As Object, e As EventArgs) Handles txtinicio.EditValueChanged
        If Not IsNumeric(txtinicio.Text) Then
            txtinicio.Text = ""
        End If
    End Sub

    Private Sub txtinicio_GotFocus(sender As Object, e As EventArgs) Handles txtinicio.GotFocus
        ' Records in the shared FormTecladoVirtual which field last received focus, using a fixed
        ' tag string.
        FormTecladoVirtual = "MENU FISCAL COO INICIO"
    End Sub

    Private Sub txtinicio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtinicio.KeyDown
    End Sub

    Private Sub txtinicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtinicio.KeyPress
        ' Replaces the typed character with whatever SomenteNumeros returns for this key event.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Applies the same numeric check as txtinicio, so both ends of the COO range hold digits or
    ''' nothing.
    ''' </summary>
    Private Sub txtfinal_EditValueChanged(sender As Object, e As EventArgs) Handles txtfinal.EditValueChanged
        If Not IsNumeric(txtfinal.Text) Then
            txtfinal.Text = ""
        End If
    End Sub

    Private Sub txtfinal_GotFocus(sender As Object, e As EventArgs) Handles txtfinal.GotFocus
        ' Tags the end COO field in FormTecladoVirtual so it can be told apart from the start
        ' field.
        FormTecladoVirtual = "MENU FISCAL COO FINAL"
    End Sub

    Private Sub txtfinal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtfinal.KeyDown
    End Sub

    Private Sub txtfinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfinal.KeyPress
        ' Same key filter as the start field.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub dtpinicio_EditValueChanged(sender As Object, e As EventArgs) Handles dtpinicio.EditValueChanged
    End Sub

    Private Sub dtpinicio_GotFocus(sender As Object, e As EventArgs) Handles dtpinicio.GotFocus
        ' Tags the start date picker in FormTecladoVirtual.
        FormTecladoVirtual = "MENU FISCAL DATAINICIO"
    End Sub

    Private Sub dtpfinal_EditValueChanged(sender As Object, e As EventArgs) Handles dtpfinal.EditValueChanged
    End Sub

    Private Sub dtpfinal_GotFocus(sender As Object, e As EventArgs) Handles dtpfinal.GotFocus
        ' Tags the end date picker in FormTecladoVirtual.
        FormTecladoVirtual = "MENU FISCAL DATAFINAL"
    End Sub

    ''' <summary>
    ''' Delegates to SatConsultaSat.
    ''' </summary>
    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        SatConsultaSat()
    End Sub


    ''' <summary>
    ''' Sends a CONSULTA SAT request through SatOperacoes and shows the text left in
    ''' SatMensagemOperacao as an error or as the SAT reply.
    ''' </summary>
    Private Sub SatConsultaSat()

        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            Application.DoEvents()

            ' The query string names the checkout with NumeroCaixa and the sale sector with
            ' ModuloVendaGeral, and the request name is passed again as its own argument.
            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTA SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTA SAT", "MENU FISCAL") = False Then
                ' SatMensagemOperacao is read after SatOperacoes returns, so it holds the message
                ' from this request.
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
            Else
                MsgBox("Retorno do Sat:" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Information, "Cydarel")
                prgbarraSat.Visible = False
            End If
            ' These two lines run on both outcomes, so the form is re-enabled whatever
            ' SatOperacoes returned.
            prgbarraSat.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            ' The exception path uses ex.Message and restores the form and progress bar itself.
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try

    End Sub


    ''' <summary>
    ''' Runs the TESTE FIM A FIM SAT request with the same arguments and message handling as
    ''' SatConsultaSat, differing only in the request name.
    ''' </summary>
    Private Sub SatTesteFimAFim()

        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            Application.DoEvents()

            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=TESTE FIM A FIM&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "TESTE FIM A FIM", "MENU FISCAL") = False Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
            Else
                MsgBox("Retorno do Sat:" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Information, "Cydarel")
                prgbarraSat.Visible = False
            End If
            ' These lines run on both outcomes, so the form is enabled again even after a success.
            prgbarraSat.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to SatTesteFimAFim.
    ''' </summary>
    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        SatTesteFimAFim()
    End Sub

    ''' <summary>
    ''' Delegates to SatConsultaOperacional.
    ''' </summary>
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        SatConsultaOperacional()
    End Sub

    ''' <summary>
    ''' Sends the operational-status request; unlike the other SAT routines it shows no message on
    ''' either return value, only on an exception.
    ''' </summary>
    Private Sub SatConsultaOperacional()

        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            Application.DoEvents()

            ' The arguments match those of the other SAT queries except for the request name.
            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTA OPERACIONAL SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTA OPERACIONAL SAT", "MENU FISCAL") = False Then
                Me.Enabled = True
                prgbarraSat.Visible = False
            Else
                prgbarraSat.Visible = False
            End If
            prgbarraSat.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to SatExtrairLog.
    ''' </summary>
    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        SatExtrairLog()
    End Sub

    ''' <summary>
    ''' Requests the SAT log extraction and shows a message only when SatOperacoes returns False.
    ''' </summary>
    Private Sub SatExtrairLog()

        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            Application.DoEvents()

            ' The sixth argument is 10 here, as in the other queries; only AtualizaSat passes a
            ' different value.
            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=EXTRAIR LOG SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "EXTRAIR LOG SAT", "MENU FISCAL") = False Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
            Else
                prgbarraSat.Visible = False
            End If
            prgbarraSat.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try

    End Sub


    ''' <summary>
    ''' Delegates to AtualizaSat.
    ''' </summary>
    Private Sub SimpleButton12_Click(sender As Object, e As EventArgs) Handles SimpleButton12.Click
        AtualizaSat()
    End Sub

    ''' <summary>
    ''' Sends the ATUALIZAR SAT request and shows either the error or the SAT reply taken from
    ''' SatMensagemOperacao.
    ''' </summary>
    Private Sub AtualizaSat()

        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            Application.DoEvents()

            ' This is the only SAT call that passes 90 as the sixth argument instead of 10.
            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=ATUALIZAR SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 90, "ATUALIZAR SAT", "MENU FISCAL") = False Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
            Else
                MsgBox("Retorno do Sat:" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Information, "Cydarel")
                prgbarraSat.Visible = False
            End If
            prgbarraSat.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to NFCeConsultaCertificado; no other work is done in the handler.
    ''' </summary>
    Private Sub SimpleButton17_Click(sender As Object, e As EventArgs) Handles SimpleButton17.Click
        NFCeConsultaCertificado()
    End Sub

End Class
