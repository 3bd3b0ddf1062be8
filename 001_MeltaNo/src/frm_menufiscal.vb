' A fiscal menu form. On load it builds the grid columns, shows only the tab for the configured
' fiscal emitter (ECF, SAT or NFCe) and hosts an on-screen keyboard inside a panel. Its buttons
' run an X reading or an LMFC reading through EcfBase, either printed or saved to a text file in a
' folder picked with a folder dialog. Every long device call first disables the form and shows
' prgbarra, then restores both on success and in the Catch block. Escape closes the form and Enter
' moves focus to the next control.
Partial Public Class frm_menufiscal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared by the toolbar button and the Escape key. It re-enables the form before closing it.
    ''' Errors go to GravaErroGeral with the Err number and description instead of being shown to
    ''' the user.
    ''' </summary>
    Private Sub VoltaTela()
        Try
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_menufiscal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The form is disabled while a device call runs, so Escape and Enter are ignored until the
        ' call returns or fails.
        If Me.Enabled = False Then
            Exit Sub
        End If


        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter acts like Tab, moving focus to the next control in tab order.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_menufiscal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True

        'CRIAÇÃO DAS COLUNAS DO LOG
        CriaColunaGridGeral(grdViewLog, grdControlLog, True, "Campo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        ' Within each grid, only the first CriaColunaGridGeral call passes True as the third
        ' argument. Later calls pass False there and True in the fourteenth position. Keep this
        ' pattern when adding columns.
        CriaColunaGridGeral(grdViewLog, grdControlLog, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        CriaColunaGridGeral(grdViewNFCe, grdControlNFCe, True, "Chave", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewNFCe, grdControlNFCe, False, "Protocolo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewNFCe, grdControlNFCe, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        CriaColunaGridGeral(grdViewSugestao, grdControlSugestao, True, "Série Nota", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewSugestao, grdControlSugestao, False, "Nº Nota", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True, "Nº Caixa", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Gerente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Nº Série", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Nº Inicial", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Nº Final", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Protocolo", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Resposta", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        ' With auto width off, BestFitColumns sizes each of the nine history columns to its
        ' content instead of squeezing them into the grid width.
        grdViewHistorico.OptionsView.ColumnAutoWidth = False
        grdViewHistorico.BestFitColumns()

        ' The NFCe series and range boxes start empty before the suggestion data is loaded.
        txtNfceSerie.Text = ""
        txtNfceInicio.Text = ""
        txtNfceFinal.Text = ""

        ' Only one tab is used. It is ECF when the model is "ECF", SAT when the model is anything
        ' else and NFCe is off, and NFCe otherwise. For example, model "SAT" with NFCeAtivo True
        ' shows the NFCe tab. The chosen tab is enabled and the other two are hidden.
        If ModeloEmissorCupomFiscal = "ECF" Then
            tabEcf.PageEnabled = True
            tabSat.PageVisible = False
            tabNfce.PageVisible = False
        ElseIf NFCeAtivo = False Then
            tabEcf.PageVisible = False
            tabSat.PageEnabled = True
            tabNfce.PageVisible = False
        Else
            tabEcf.PageVisible = False
            tabSat.PageVisible = False
            tabNfce.PageEnabled = True
        End If

        'CARREGA INFORMAÇÃO PARA NOVA INUTILIZAÇÃO DA NFCE
        If NFCeAtivo = True Then
            ' This depends only on NFCeAtivo, so it also runs when the model is "ECF" and the NFCe
            ' tab is hidden.
            NfceCarregarSugestao()
            CarregaNfceInutilizacao()
        End If

        ' The FormTecladoVirtual global is set before the keyboard form is created. TopLevel must
        ' be False before the form is added to pnteclado.Controls, because WinForms rejects a
        ' top-level form as a child control. Focus then goes to the start date.
        FormTecladoVirtual = "MENU FISCAL DATAINICIO"
        Dim TecladoMenu As New frm_teclado_completo
        TecladoMenu.TopLevel = False
        pnteclado.Controls.Add(TecladoMenu)
        TecladoMenu.Show()
        dtpinicio.Select()
    End Sub

    Private Sub LeituraX()
        Try

            ' DoEvents lets the disabled form and the progress bar repaint before the blocking
            ' printer call. The Catch block undoes the same UI changes and shows the error text.
            Me.Enabled = False
            prgbarra.Visible = True
            My.Application.DoEvents()

            EcfBase.LeituraX()

            prgbarra.Visible = False
            Me.Enabled = True
        Catch ex As Exception
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro segue o retorno:" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        LeituraX()
    End Sub

    ''' <summary>
    ''' Checks run in order: start date, end date, then start not after end. The first failure shows
    ''' a message, focuses the field at fault and returns False. Equal dates pass. A start one day
    ''' after the end fails on the third check. Text is parsed by IsDate and CDate using the current
    ''' culture.
    ''' </summary>
    Private Function ChecagemData() As Boolean

        Try

            If IsDate(dtpinicio.Text) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Cydarel")
                dtpinicio.Focus()
                Return False
            End If

            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Cydarel")
                dtpfinal.Focus()
                Return False
            End If

            If CDate(dtpinicio.Text) > CDate(dtpfinal.Text) Then
                MsgBox("Data superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                dtpinicio.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox("Error checagem dada: " & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same order and rules as ChecagemData, but for number ranges. The values are compared as
    ''' Double, and the caller later converts them with CInt. A number that passes here but is too
    ''' large for an Integer therefore fails during the call and ends in LeituraLMFC's Catch block.
    ''' </summary>
    Private Function ChecagemCoo() As Boolean
        Try

            If IsNumeric(txtinicio.Text) = False Then
                MsgBox("Numero inicial inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtinicio.Focus()
                Return False
            End If

            If IsNumeric(txtfinal.Text) = False Then
                MsgBox("Numero final inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtfinal.Focus()
                Return False
            End If

            If CDbl(txtinicio.Text) > CDbl(txtfinal.Text) Then
                MsgBox("Numero inicial superior ao numero final,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtinicio.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox("Error checagem dada: " & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try
    End Function

    Private Sub LeituraLMFC()
        Try
            Dim nome_arquivo As String

            ' The parts are joined with no padding or separators in the order day, month, year,
            ' hour, minute, second. For example, day 5, month 3, hour 9, minute 7, second 3 give
            ' "53", then the year, then "973". The leading backslash joins the name onto the
            ' chosen folder path.
            nome_arquivo = System.DateTime.Now.Day & System.DateTime.Now.Month & System.DateTime.Now.Year & System.DateTime.Now.Hour & System.DateTime.Now.Minute & System.DateTime.Now.Second
            nome_arquivo = "\LMFC" & nome_arquivo & ".txt"

            ' optdata selects a date range and optreducao a number range. If neither is checked,
            ' nothing is read.
            If optdata.Checked = True Then
                If ChecagemData() = False Then
                    Exit Sub
                End If

                ' optimpressora prints the reading. Otherwise a mirror file is written under
                ' txtlocal, which must not be empty.
                If optimpressora.Checked = True Then
                    Me.Enabled = False
                    prgbarra.Visible = True
                    My.Application.DoEvents()

                    EcfBase.PafMF_LMFC_Impressao(CDate(dtpinicio.Text), _
                                                 CDate(dtpfinal.Text))

                    prgbarra.Visible = False
                    Me.Enabled = True
                    ' Inputs are cleared only after a successful call, so the next reading needs
                    ' fresh values.
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                Else

                    If txtlocal.Text = "" Then
                        MsgBox("Necessário selecionar o local para gravação do arquivo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If

                    Me.Enabled = False
                    prgbarra.Visible = True
                    My.Application.DoEvents()

                    EcfBase.PafMF_LMFC_Espelho(CDate(dtpinicio.Text), _
                                               CDate(dtpfinal.Text), _
                                               txtlocal.Text & nome_arquivo)
                    prgbarra.Visible = False
                    Me.Enabled = True
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""

                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf & txtlocal.Text & nome_arquivo, MsgBoxStyle.Information, "Cydarel")
                    txtlocal.Text = ""
                End If
            ElseIf optreducao.Checked = True Then


                If ChecagemCoo() = False Then
                    Exit Sub
                End If

                If optimpressora.Checked = True Then
                    Me.Enabled = False
                    prgbarra.Visible = True
                    My.Application.DoEvents()

                    ' CInt rounds fractional text to the nearest even integer, so "2.5" becomes 2.
                    EcfBase.PafMF_LMFC_Impressao(CInt(txtinicio.Text), CInt(txtfinal.Text))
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
                    My.Application.DoEvents()

                    ' File output for the number range. It writes to the same folder and
                    ' timestamped name as the date path.
                    EcfBase.PafMF_LMFC_Espelho(CInt(txtinicio.Text), _
                                               CInt(txtfinal.Text), _
                                               txtlocal.Text & nome_arquivo)

                    prgbarra.Visible = False
                    Me.Enabled = True
                    ' This path clears both the date and the number fields before reporting the
                    ' saved file path.
                    dtpinicio.Text = ""
                    dtpfinal.Text = ""
                    txtinicio.Text = ""
                    txtfinal.Text = ""

                    MsgBox("Arquivo salvo com sucesso:" & vbCrLf & txtlocal.Text & nome_arquivo, MsgBoxStyle.Information, "Cydarel")
                    txtlocal.Text = ""
                End If

            ElseIf optimpressora.Checked = True Then

            Else


            End If
        Catch ex As Exception
            ' The UI is restored here, but inputs are kept, so the user can correct them and
            ' retry.
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro segue o retorno:" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        LeituraLMFC()
    End Sub

    Private Sub SimpleButton7_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton7.Click
        Try
            ' The dialog starts at My Computer and allows creating folders. The path is copied
            ' only when the user confirms with OK, so cancelling keeps the previous folder.
            fbd1.Description = "Selecione uma pasta para gravação do arquivo Fiscal"
            fbd1.RootFolder = Environment.SpecialFolder.MyComputer
            fbd1.ShowNewFolderButton = True

            If fbd1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtlocal.Text = fbd1.SelectedPath
            End If

        Catch ex As Exception
            ' Any failure clears the folder, so file output is refused until a folder is chosen
            ' again.
            txtlocal.Text = ""
        End Try
    End Sub

End Class
