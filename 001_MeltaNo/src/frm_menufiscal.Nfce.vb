' Runs the NFC-e tab of the fiscal menu form. It sends certificate query and activation requests,
' lists the notes issued by this register, voids number ranges and shows the voiding history.
' Requests go through SatOperacoes, which takes a path and query string and returns a Boolean;
' SatMensagemOperacao is shown as the error text on False and as the result otherwise. The voiding
' flow validates the three text boxes and checks them against the latest finalized row of
' gw_nfce_controle. It then checks profile access, asks for confirmation, sends the request,
' updates gw_nfce_inutilizacao and gw_nfce_controle, and reloads the suggestion and history grids.
' The request methods disable the form and show prgbarraSat, then restore both on success, on a
' False return and on an exception.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.Design
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraSplashScreen


Partial Public Class frm_menufiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sends the CONSULTAR CERTIFICADO request and shows the returned SatMensagemOperacao labelled
    ''' as the certificate expiry. DoEvents runs first so the disabled form and the visible progress
    ''' bar are painted before the blocking call.
    ''' </summary>
    Private Sub NFCeConsultaCertificado()
        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            My.Application.DoEvents()

            ' The query string carries the register number, the request name and the sales module.
            ' The other arguments are the same as in every other request in this file, apart from
            ' the request label.
            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTAR CERTIFICADO&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTAR CERTIFICADO", "MENU FISCAL") = False Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
                Exit Sub
            Else
                MsgBox("Retorno do Sat:" & vbNewLine & "Vencimento do Certificado: " & SatMensagemOperacao, vbInformation, "Cydarel")
                prgbarraSat.Visible = False
            End If

            prgbarraSat.Visible = False
            Me.Enabled = True

        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this sends the ATIVA CERTIFICADO request, not a query. It follows the same
    ''' disable, request and restore pattern as the certificate query and shows the raw returned
    ''' message.
    ''' </summary>
    Private Sub NFCeConsulta()
        Try
            Me.Enabled = False
            prgbarraSat.Visible = True
            My.Application.DoEvents()

            If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=ATIVA CERTIFICADO&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "ATIVA CERTIFICADO", "MENU FISCAL") = False Then
                MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
                Me.Enabled = True
                prgbarraSat.Visible = False
                Exit Sub
            Else
                MsgBox("Retorno do Sat:" & vbNewLine & SatMensagemOperacao, vbInformation, "Cydarel")
                prgbarraSat.Visible = False
            End If

            prgbarraSat.Visible = False
            Me.Enabled = True

        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try
    End Sub


    ''' <summary>
    ''' SimpleButton15 starts the activation request and SimpleButton13 reloads the issued-notes
    ''' grid.
    ''' </summary>
    Private Sub SimpleButton15_Click(sender As Object, e As EventArgs) Handles SimpleButton15.Click
        NFCeConsulta()
    End Sub

    Private Sub SimpleButton13_Click(sender As Object, e As EventArgs) Handles SimpleButton13.Click
        ExtratoNFCe()
    End Sub

    ''' <summary>
    ''' Lists the obvivik_cupom rows for this store, this register and the current
    ''' DataBaseMovimentoCaixa in id order, showing only key, protocol and date/time. When there are
    ''' no rows, the empty three-column table is still bound, so the grid is cleared instead of
    ''' keeping old data.
    ''' </summary>
    Private Sub ExtratoNFCe()
        Try

            Me.Enabled = False

            Dim dTabela As New DataTable
            Dim dTabela2 As New DataTable

            dTabela2.Columns.Add("Chave", GetType(String))
            dTabela2.Columns.Add("Protocolo", GetType(String))
            dTabela2.Columns.Add("Data", GetType(String))

            dTabela = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from obvivik_cupom where idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and database_sistema='" & DataBaseMovimentoCaixa & "' order by id asc", 1, 30, True)
            If dTabela.Rows.Count > 0 Then

                For i As Integer = 0 To dTabela.Rows.Count - 1 Step 1
                    dTabela2.Rows.Add(dTabela.Rows(i).Item("chave_xml"), dTabela.Rows(i).Item("nProt"), dTabela.Rows(i).Item("datahora"))
                Next

            End If

            grdControlNFCe.DataSource = dTabela2
            grdViewNFCe.BestFitColumns()
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Voids a range of note numbers. Input is checked locally, then against the last finalized
    ''' note, then through the operator profile and a confirmation dialog before any request is
    ''' sent. Every rejection puts focus on the offending box.
    ''' </summary>
    Private Sub NFCeInutilizacao()
        Try

            ' The IsNumeric checks must come first, because the comparisons with 0 below convert
            ' the text to a number implicitly and would throw on text such as "abc".
            If Not IsNumeric(txtNfceSerie.Text) Then
                MsgBox("Série inválida!", vbCritical, "Cydarel")
                txtNfceSerie.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNfceInicio.Text) Then
                MsgBox("Faixa inicial inválida!", vbCritical, "Cydarel")
                txtNfceInicio.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNfceFinal.Text) Then
                MsgBox("Faixa final inválida!", vbCritical, "Cydarel")
                txtNfceFinal.Focus()
                Exit Sub
            End If

            ' Text that passes IsNumeric can still be zero or negative. For example, "0" passes
            ' the check above but is rejected here.
            If txtNfceSerie.Text <= 0 Then
                MsgBox("Série inválida!", vbCritical, "Cydarel")
                txtNfceSerie.Focus()
                Exit Sub
            End If
            If txtNfceInicio.Text <= 0 Then
                MsgBox("Faixa inicial inválida!", vbCritical, "Cydarel")
                txtNfceInicio.Focus()
                Exit Sub
            End If
            If txtNfceFinal.Text <= 0 Then
                MsgBox("Faixa final inválida!", vbCritical, "Cydarel")
                txtNfceFinal.Focus()
                Exit Sub
            End If

            ' The range is compared as Double, not as text. As strings, "9" would be greater than
            ' "10"; as numbers, 9 to 10 is accepted. A start equal to the end is allowed and voids
            ' a single number.
            If CDbl(txtNfceInicio.Text) > CDbl(txtNfceFinal.Text) Then
                MsgBox("A faixa inicial é superior a faixa final,operação cancelada!", vbCritical, "Cydarel")
                txtNfceInicio.Focus()
                Exit Sub
            End If

            Me.Enabled = False

            Dim dTabela2 As New DataTable
            Dim inumnfce, inumnfceini, inumnfcefin As Double

            inumnfce = txtNfceSerie.Text
            inumnfceini = txtNfceInicio.Text
            inumnfcefin = txtNfceFinal.Text

            ' Takes only the finalized row with the highest id as the reference for the last
            ' issued series and number.
            dTabela2 = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select id,numero_nota,serie_nota from gw_nfce_controle where idloja='" & MdlLicenca.Idloja & "' and finalizada=1 order by id desc limit 0,1", 1, 30, True)

            ' When no finalized row exists, all three bound checks are skipped and the range goes
            ' straight to the access check.
            If dTabela2.Rows.Count > 0 Then

                ' A series above the reference series is rejected. A lower series passes this
                ' test, but its numbers are still compared with the reference number below.
                If inumnfce > CDbl(dTabela2.Rows(0).Item("serie_nota")) Then
                    MsgBox("A serie informada é superior a ultíma emitida,operação cancelada!" & vbNewLine & "Ultímo numero emitido: Série: " & dTabela2.Rows(0).Item("serie_nota") & " Nº Emitido: " & dTabela2.Rows(0).Item("numero_nota"), vbCritical, "Cydarel")
                    Me.Enabled = True
                    txtNfceSerie.Focus()
                    Exit Sub
                End If

                ' The test uses >=, so the last issued number itself cannot be in the range. For
                ' example, with last number 120, a start of 120 is rejected and a start of 119
                ' passes.
                If inumnfceini >= CDbl(dTabela2.Rows(0).Item("numero_nota")) Then
                    MsgBox("O numero inicial é superior ao ultímo emitido,operação cancelada!" & vbNewLine & "Ultímo numero emitido: Série: " & dTabela2.Rows(0).Item("serie_nota") & " Nº Emitido: " & dTabela2.Rows(0).Item("numero_nota"), vbCritical, "Cydarel")
                    Me.Enabled = True
                    txtNfceInicio.Focus()
                    Exit Sub
                End If

                ' The end gets the same test as the start. With last number 120, an end of 119
                ' passes and an end of 120 is rejected.
                If inumnfcefin >= CDbl(dTabela2.Rows(0).Item("numero_nota")) Then
                    MsgBox("O numero final é superior ao ultímo emitido,operação cancelada!" & vbNewLine & "Ultímo numero emitido: Série: " & dTabela2.Rows(0).Item("serie_nota") & " Nº Emitido: " & dTabela2.Rows(0).Item("numero_nota"), vbCritical, "Cydarel")
                    Me.Enabled = True
                    txtNfceFinal.Focus()
                    Exit Sub
                End If

            End If

            ' The form is re-enabled before the profile check and the confirmation dialog, so both
            ' run with an active form, and declining leaves it usable.
            Me.Enabled = True

            ' FormPrincipalVendas is set to this operation's name immediately before
            ' VerificaAcessoPerfil is called with the logged-in operator's profile.
            FormPrincipalVendas = "nfce_inutilizacao"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                ' vbDefaultButton2 makes No the default button, so pressing Enter does not confirm
                ' the voiding.
                If MsgBox("Você confirma a inutilização desta(s) faixa(s)?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then

                    Me.Enabled = False
                    prgbarraSat.Visible = True
                    My.Application.DoEvents()

                    ' numero_pedido packs the raw box texts as series|start|end. For example,
                    ' series 1 with numbers 10 to 15 is sent as "1|10|15".
                    If SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=NFCE INUTILIZACAO&numero_pedido=" & txtNfceSerie.Text & "|" & txtNfceInicio.Text & "|" & txtNfceFinal.Text & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "NFCE INUTILIZACAO", "MENU FISCAL") = False Then
                        MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbNewLine & SatMensagemOperacao, vbCritical, "Cydarel")
                        Me.Enabled = True
                        prgbarraSat.Visible = False
                        Exit Sub
                    Else

                        ' Runs only after a successful request. It writes the operator and manager
                        ' codes and names, escaped through EscapaSql, onto the
                        ' gw_nfce_inutilizacao row matching this store, register, series, start
                        ' and end.
                        mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_nfce_inutilizacao set codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',codigo_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "' where idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and serie_nota='" & txtNfceSerie.Text & "' and nNFIni='" & txtNfceInicio.Text & "' and nNFFin='" & txtNfceFinal.Text & "'", 1, 30, True)

                        'atualiza como finalizado
                        mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_nfce_controle set finalizada=1 where idloja='" & MdlLicenca.Idloja & "' and serie_nota='" & txtNfceSerie.Text & "' and numero_nota>='" & txtNfceInicio.Text & "' and numero_nota<='" & txtNfceFinal.Text & "'", 1, 30, True)
                        ' The log entry is written with fixed labels and a "0" argument, next to
                        ' the register and store.
                        mdlfuncoesgerais.GravaImpressaoProducao(MdlLicenca.NumeroCaixa, MdlLicenca.Idloja, "INUTILIZACAO NFCE", "MESA", "0", "PEDIDO")

                        MsgBox("Retorno do Sat:" & vbNewLine & SatMensagemOperacao, vbInformation, "Cydarel")

                        ' The boxes are cleared only after both updates, because those statements
                        ' read the range from these same text boxes.
                        txtNfceSerie.Text = ""
                        txtNfceInicio.Text = ""
                        txtNfceFinal.Text = ""

                        ' Marking the range finalized removes those numbers from the pending list,
                        ' so the suggestion grid is reloaded together with the history.
                        NfceCarregarSugestao()
                        CarregaNfceInutilizacao()
                        prgbarraSat.Visible = False
                    End If

                    prgbarraSat.Visible = False
                    Me.Enabled = True

                End If
            End If

        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
            Me.Enabled = True
            prgbarraSat.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is turned into an empty string, then MySqlHelper.EscapeString escapes quotes and
    ''' backslashes so names can be placed inside quoted SQL literals.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Loads the whole voiding history for this store, newest first, across all registers.
    ''' Register, series, start, end and protocol go into Double columns so the grid sorts them
    ''' numerically, and a value that cannot be converted raises an error that the catch block
    ''' reports.
    ''' </summary>
    Private Sub CarregaNfceInutilizacao()
        Try
            Dim dTabela, dTabela2 As New DataTable

            dTabela2.Columns.Add("Nº Caixa", GetType(Double))
            dTabela2.Columns.Add("Operador", GetType(String))
            dTabela2.Columns.Add("Gerente", GetType(String))
            dTabela2.Columns.Add("Data", GetType(String))
            dTabela2.Columns.Add("Nº Série", GetType(Double))
            dTabela2.Columns.Add("Nº Inicial", GetType(Double))
            dTabela2.Columns.Add("Nº Final", GetType(Double))
            dTabela2.Columns.Add("Protocolo", GetType(Double))
            dTabela2.Columns.Add("Resposta", GetType(String))

            dTabela = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_nfce_inutilizacao where idloja='" & MdlLicenca.Idloja & "' order by id desc", 1, 30, True)
            If dTabela.Rows.Count > 0 Then

                For i As Integer = 0 To dTabela.Rows.Count - 1 Step 1
                    dTabela2.Rows.Add(dTabela.Rows(i).Item("numero_caixa"), dTabela.Rows(i).Item("nome_operador"), dTabela.Rows(i).Item("nome_gerente"), dTabela.Rows(i).Item("datahora"), dTabela.Rows(i).Item("serie_nota"), dTabela.Rows(i).Item("nNFIni"), dTabela.Rows(i).Item("nNFFin"), dTabela.Rows(i).Item("numero_protocolo"), dTabela.Rows(i).Item("xMotivo"))
                Next

            End If

            grdControlHistorico.DataSource = dTabela2
            grdViewHistorico.BestFitColumns()

        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Private Sub SimpleButton16_Click(sender As Object, e As EventArgs) Handles SimpleButton16.Click
        NFCeInutilizacao()
    End Sub

    ''' <summary>
    ''' Each numeric box is highlighted yellow on focus and set back to white when it loses focus.
    ''' </summary>
    Private Sub txtNfceInicio_GotFocus(sender As Object, e As EventArgs) Handles txtNfceInicio.GotFocus
        txtNfceInicio.BackColor = Color.Yellow
    End Sub

    Private Sub txtNfceInicio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNfceInicio.KeyDown
    End Sub

    ''' <summary>
    ''' Every typed character is replaced by whatever SomenteNumeros returns for the event.
    ''' </summary>
    Private Sub txtNfceInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNfceInicio.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtNfceInicio_LostFocus(sender As Object, e As EventArgs) Handles txtNfceInicio.LostFocus
        txtNfceInicio.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Empties the box when its text is not numeric, for example after pasting "12a". This keeps
    ''' the IsNumeric checks in the voiding flow meaningful.
    ''' </summary>
    Private Sub txtNfceInicio_TextChanged(sender As Object, e As EventArgs) Handles txtNfceInicio.TextChanged
        If Not IsNumeric(txtNfceInicio.Text) Then
            txtNfceInicio.Text = ""
        End If
    End Sub

    Private Sub txtNfceFinal_GotFocus(sender As Object, e As EventArgs) Handles txtNfceFinal.GotFocus
        txtNfceFinal.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Pressing Enter in the final-number box starts the same voiding flow as SimpleButton16.
    ''' </summary>
    Private Sub txtNfceFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNfceFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            NFCeInutilizacao()
        End If
    End Sub

    ''' <summary>
    ''' The final-number box uses the same key filter, highlight and non-numeric clearing as the
    ''' start box.
    ''' </summary>
    Private Sub txtNfceFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNfceFinal.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtNfceFinal_LostFocus(sender As Object, e As EventArgs) Handles txtNfceFinal.LostFocus
        txtNfceFinal.BackColor = Color.White
    End Sub

    Private Sub txtNfceFinal_TextChanged(sender As Object, e As EventArgs) Handles txtNfceFinal.TextChanged
        If Not IsNumeric(txtNfceFinal.Text) Then
            txtNfceFinal.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Lists the gw_nfce_controle rows for this store that are not finalized, in id order, as
    ''' series and number suggestions for voiding. It uses prgbarra, not prgbarraSat.
    ''' </summary>
    Private Sub NfceCarregarSugestao()
        Try
            Me.Enabled = False
            prgbarra.Visible = True
            My.Application.DoEvents()

            Dim dTabela, dTabela2 As New DataTable

            dTabela2.Columns.Add("Série Nota", GetType(Double))
            dTabela2.Columns.Add("Nº Nota", GetType(Double))

            ' The finalizada=0 filter is the complement of the finalized rows used as the
            ' reference in the voiding checks.
            dTabela = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select numero_nota,serie_nota from gw_nfce_controle where idloja='" & MdlLicenca.Idloja & "' and finalizada=0 order by id asc", 1, 30, True)
            If dTabela.Rows.Count > 0 Then

                For i As Integer = 0 To dTabela.Rows.Count - 1 Step 1
                    dTabela2.Rows.Add(dTabela.Rows(i).Item("serie_nota"), dTabela.Rows(i).Item("numero_nota"))
                Next

            End If

            grdControlSugestao.DataSource = dTabela2
            grdViewSugestao.BestFitColumns()

            prgbarra.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
            prgbarra.Visible = False
            Me.Enabled = True
        End Try
    End Sub

    Private Sub txtNfceSerie_GotFocus(sender As Object, e As EventArgs) Handles txtNfceSerie.GotFocus
        txtNfceSerie.BackColor = Color.Yellow
    End Sub

    Private Sub txtNfceSerie_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNfceSerie.KeyDown
    End Sub

    ''' <summary>
    ''' The series box uses the same key filter, highlight and non-numeric clearing as the two range
    ''' boxes.
    ''' </summary>
    Private Sub txtNfceSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNfceSerie.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtNfceSerie_LostFocus(sender As Object, e As EventArgs) Handles txtNfceSerie.LostFocus
        txtNfceSerie.BackColor = Color.White
    End Sub

    Private Sub txtNfceSerie_TextChanged(sender As Object, e As EventArgs) Handles txtNfceSerie.TextChanged
        If Not IsNumeric(txtNfceSerie.Text) Then
            txtNfceSerie.Text = ""
        End If
    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        ImprimirHistorico()
    End Sub


    ''' <summary>
    ''' Prints the history grid only when it has rows. Groups are printed collapsed, and group and
    ''' page footers are printed bold on white, before FormataImpressaoRelatorio builds the report
    ''' with its title.
    ''' </summary>
    Private Sub ImprimirHistorico()
        Try
            If grdViewHistorico.RowCount > 0 Then
                grdViewHistorico.OptionsPrint.ExpandAllGroups = False
                grdViewHistorico.OptionsPrint.PrintDetails = True
                grdViewHistorico.OptionsPrint.UsePrintStyles = True
                grdViewHistorico.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewHistorico.AppearancePrint.GroupFooter.Font = New Font(grdViewHistorico.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.Font = New Font(grdViewHistorico.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.BackColor = Color.White
                FormataImpressaoRelatorio(grdControlHistorico, "Histórico de Inutilização NFCe", "", True, "", Nothing)
            End If
        Catch ex As Exception
            MsgBox("Ocorreu um erro na operação segue o retorno:" & vbNewLine & ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

End Class
