' Sends or exports DANFE and XML files for the invoices ticked in the main grid, prints the
' focused event as a report, and connects toolbar buttons, grid clicks and keys to the form's
' routines. Both file routines join the checked rows' control numbers into one pipe-separated
' string and hand it to the form-level nfe object. They also pass a progress-bar utility, then
' read back Ocorrencia and NomeArquivoZip. The fields nfe and utilitarios are created on demand
' and set to Nothing when each operation ends. The form stays disabled while files are generated,
' and the KeyDown handler ignores Escape during that time.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Partial Public Class frm_nfe_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the control-number list, asks nfe to generate the files, then opens the modal email
    ''' form with the resulting zip attached through the shared email configuration. Nothing is sent
    ''' when no row is checked or when no file exists at the reported path.
    ''' </summary>
    Public Sub EnviarEmailDanfeXml()
        Try
            If grdViewNfe.RowCount > 0 Then

                ' Focus moves off the grid before the check column is read and returns afterwards,
                ' which ends any cell edit still in progress so the last click on a check box is
                ' counted.
                txtCriterioProcura.Focus()
                Dim totalSelecionadas As Integer = 0
                Dim numctr As String = ""
                For i As Integer = 0 To grdViewNfe.RowCount - 1
                    ' A row counts only when its Check value reads exactly "1"; any other value
                    ' leaves it out.
                    If grdViewNfe.GetRowCellValue(i, "Check").ToString = "1" Then
                        ' The first number starts the string and later ones are appended after a
                        ' "|", so checked rows 10, 11 and 12 give "10|11|12", with no separator at
                        ' either end.
                        If numctr = "" Then
                            numctr = grdViewNfe.GetRowCellValue(i, "Nº Ctrl").ToString
                        Else
                            numctr = numctr & "|" & grdViewNfe.GetRowCellValue(i, "Nº Ctrl").ToString
                        End If
                        totalSelecionadas = totalSelecionadas + 1
                    End If
                Next

                grdViewNfe.Focus()

                ' Returning here happens before nfe or the progress bar is created, so there is
                ' nothing to clean up.
                If totalSelecionadas <= 0 Then
                    MsgBox("Necessário selecionar pelo menos 1 nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If IsNothing(nfe) Then nfe = New cls_nfe

                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                ' The form is disabled before the progress bar opens and re-enabled on every path
                ' that follows, including the exception handler.
                Me.Enabled = False
                utilitarios.BarraProgressoInicializa(Me)
                nfe.UtilitarioBarra = utilitarios
                ' The store id is converted to Double for the identification data, while the email
                ' settings below receive it unconverted.
                nfe.Indentificacao.IdLojaCadastro = CType(mdllicenca.Idloja, Double)
                nfe.Indentificacao.SequenciaNumeroControle = numctr
                Try
                    nfe.EnviarDanfeXml()
                    utilitarios.BarraProgressoFecha()
                    ' Clearing utilitarios on success means the cleanup after the Try block only
                    ' has to reset nfe.
                    utilitarios = Nothing
                    Me.Enabled = True
                    ' A reported occurrence is shown but does not stop the flow; the
                    ' file-existence check still decides whether the email form opens.
                    If Not (nfe.Ocorrencia = "") Then
                        MsgBox(nfe.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                    End If

                    If System.IO.File.Exists(nfe.NomeArquivoZip) Then

                        ' These three settings are assigned right before the email dialog opens,
                        ' so they must be in place before ShowDialog.
                        ConfiguracaoSistema.Email.IdLojaCadastro = mdllicenca.Idloja
                        ConfiguracaoSistema.Email.ArquivoEnvio = nfe.NomeArquivoZip
                        ConfiguracaoSistema.Email.SetorEmail = SetorEmail.NFE_GESTOR_DANFE_XML


                        frm_email_padrao.ShowDialog()

                    Else
                        MsgBox("Não foi possível identificar o arquivo gerado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    End If

                Catch ex As Exception
                    Me.Enabled = True
                    If Not IsNothing(utilitarios) Then
                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing
                    End If
                    nfe = Nothing

                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                    Exit Sub
                End Try
                Me.Enabled = True
                If Not IsNothing(utilitarios) Then
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing
                End If
                nfe = Nothing
            End If
        Catch ex As Exception
            ' Errors raised while reading the grid, such as a missing column, end up here and are
            ' logged rather than shown.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same selection rules as the email routine, but first asks for a destination folder.
    ''' It then calls nfe.ExportarDanfeXml and reports success only when Ocorrencia comes back
    ''' empty.
    ''' </summary>
    Public Sub ExportarDanfeXml()
        Try
            If grdViewNfe.RowCount > 0 Then

                txtCriterioProcura.Focus()
                Dim totalSelecionadas As Integer = 0
                Dim numctr As String = ""
                For i As Integer = 0 To grdViewNfe.RowCount - 1
                    If grdViewNfe.GetRowCellValue(i, "Check").ToString = "1" Then
                        If numctr = "" Then
                            numctr = grdViewNfe.GetRowCellValue(i, "Nº Ctrl").ToString
                        Else
                            numctr = numctr & "|" & grdViewNfe.GetRowCellValue(i, "Nº Ctrl").ToString
                        End If
                        totalSelecionadas = totalSelecionadas + 1
                    End If
                Next

                grdViewNfe.Focus()

                If totalSelecionadas <= 0 Then
                    MsgBox("Necessário selecionar pelo menos 1 nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If IsNothing(nfe) Then nfe = New cls_nfe

                ' The folder dialog is disposed in Finally on every path. Cancelling discards nfe
                ' and leaves before the form is disabled or the progress bar is shown.
                Dim fld As New FolderBrowserDialog
                Try

                    If fld.ShowDialog = Windows.Forms.DialogResult.OK Then

                        ' On this path NomeArquivoZip holds the chosen folder path rather than a
                        ' zip file name.
                        nfe.NomeArquivoZip = fld.SelectedPath

                    Else
                        nfe = Nothing
                        Exit Sub
                    End If

                Catch ex As Exception
                    nfe = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                Finally
                    fld.Dispose()
                End Try

                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                Me.Enabled = False
                utilitarios.BarraProgressoInicializa(Me)
                nfe.UtilitarioBarra = utilitarios
                nfe.Indentificacao.IdLojaCadastro = CType(mdllicenca.Idloja, Double)
                nfe.Indentificacao.SequenciaNumeroControle = numctr
                Try
                    nfe.ExportarDanfeXml()
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing
                    Me.Enabled = True
                    If Not (nfe.Ocorrencia = "") Then
                        MsgBox(nfe.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                    Else
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If

                Catch ex As Exception
                    Me.Enabled = True
                    If Not IsNothing(utilitarios) Then
                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing
                    End If
                    nfe = Nothing

                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
                Me.Enabled = True
                If Not IsNothing(utilitarios) Then
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing
                End If
                nfe = Nothing
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both the Escape key and the back button close the form through this routine.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any visibility other than Always, not only Never, switches the detail group to Always, so
    ''' the first toggle from an unusual state shows it.
    ''' </summary>
    Public Sub OcultarDetahe()
        Try
            If tcgDetalhe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                tcgDetalhe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                tcgDetalhe.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills nfe.Evento from the focused event row (store, control number, event number and id),
    ''' picks the event type, calls ExibeEvento on the report it was given, and shows that report in
    ''' a modal ribbon preview.
    ''' </summary>
    Public Sub ImprimeEvento()
        Try
            If grdViewEventos.RowCount > 0 Then
                Dim drw As DataRow = grdViewEventos.GetFocusedDataRow()

                If Not IsNothing(drw) Then

                    If IsNothing(nfe) Then nfe = New cls_nfe

                    nfe.Evento.IdLojaCadastro = mdllicenca.Idloja
                    ' These CInt conversions run before the inner Try, so non-numeric cell text is
                    ' logged by the outer handler instead of being shown in a message box.
                    nfe.Evento.NumeroControle = CInt(drw("Nº Ctrl").ToString)
                    nfe.Evento.NumeroEvento = CInt(drw("Nº Evento").ToString)
                    nfe.Evento.IdLancamento = CInt(drw("id").ToString)

                    Try
                        Dim rpt As New rpt_nfe_evento

                        ' The same report instance is handed to the event object before
                        ' ExibeEvento and previewed after it.
                        nfe.Evento.rptEvento = rpt

                        ' Any description containing "CARTA", in any letter case, is treated as a
                        ' correction letter; every other event is treated as a cancellation.
                        If InStr(UCase(drw("Evento").ToString), "CARTA") > 0 Then
                            nfe.Evento.SetorEvento = NFeEvento.CARTA_CORRECAO
                        Else
                            nfe.Evento.SetorEvento = NFeEvento.CANCELAMENTO_NFE
                        End If

                        nfe.Evento.ExibeEvento()


                        Dim tool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                        ' Turning off the parameters panel and the parameter request opens the
                        ' preview directly; the tool and the report are disposed only after the
                        ' modal preview closes.
                        tool.AutoShowParametersPanel = False
                        rpt.RequestParameters = False
                        tool.ShowRibbonPreviewDialog()
                        tool.Dispose()
                        rpt.Dispose()


                    Catch ex As Exception
                        nfe = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    nfe = Nothing

                End If


            Else
                ' This message appears only when the event grid is empty; a grid with rows but no
                ' focused data row exits silently.
                MsgBox("Necessário selecionar o evento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' On load the grid structure and initial data are set up before the first query runs with
    ''' True, the same argument the date search button passes.
    ''' </summary>
    Private Sub frm_nfe_gestor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        DadosIniciais()
        NovoForm()
        ConsultaNotaFiscal(True)
    End Sub

    Private Sub frm_nfe_gestor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While an operation has the form disabled, Escape is ignored so the form cannot close
        ' mid-generation.
        If Not Me.Enabled Then
            Exit Sub
        Else
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                VoltaTela()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Product, duplicate and event details are reloaded for the focused invoice on a click, and on
    ''' Up or Down key release below; other navigation keys such as PageDown do not refresh them.
    ''' </summary>
    Private Sub grdControlNfe_Click(sender As Object, e As System.EventArgs) Handles grdControlNfe.Click
        CarregaProdutoNFe()
        CarregaDuplicatas()
        CarregaEventosNFe()
    End Sub

    Private Sub grdControlNfe_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlNfe.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Up Or e.KeyCode = Windows.Forms.Keys.Down Then
            CarregaProdutoNFe()
            CarregaDuplicatas()
            CarregaEventosNFe()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the criterion query, the same one the criterion button runs.
    ''' </summary>
    Private Sub txtCriterioProcura_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterioProcura.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Return Then

            ConsultaNotaFiscal(False)


        End If
    End Sub

    Private Sub btnPesquisaData_Click(sender As Object, e As System.EventArgs) Handles btnPesquisaData.Click
        ConsultaNotaFiscal(True)
    End Sub

    Private Sub btnPesquisaCriterio_Click(sender As Object, e As System.EventArgs) Handles btnPesquisaCriterio.Click
        ConsultaNotaFiscal(False)
    End Sub

    ''' <summary>
    ''' Enter in the final date runs the date query; focus visits the start date during the query
    ''' and then returns to the final date.
    ''' </summary>
    Private Sub dtpFinal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Return Then
            dtpInicial.Focus()
            ConsultaNotaFiscal(True)
            dtpFinal.Focus()
        End If
    End Sub

    Private Sub btnHabilita_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilita.ItemClick
        HabilitaDesabilita(True)
    End Sub

    Private Sub btnDesabilita_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilita.ItemClick
        HabilitaDesabilita(False)
    End Sub

    Private Sub btnExcluirNFe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirNFe.ItemClick
        ExcluirNFe()
    End Sub

    Private Sub btnCartaCorrecao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCartaCorrecao.ItemClick
        CartaCorrecao()
    End Sub

    Private Sub btnInutilizacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInutilizacao.ItemClick
        InutilizacaoNFe()
    End Sub

    ''' <summary>
    ''' Rows whose Excluída value is "SIM" are painted dark red with white text. Negative row
    ''' handles are skipped, and any exception only leaves that cell unstyled.
    ''' </summary>
    Private Sub grdViewNfe_RowCellStyl(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewNfe.RowCellStyle
        Try

            If grdViewNfe.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then
                Exit Sub
            End If
            Dim excluida As String = grdViewNfe.GetRowCellValue(e.RowHandle, "Excluída").ToString

            If excluida = "SIM" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnImprimirDanfe_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirDanfe.ItemClick
        ImprimirDanfe()
    End Sub

    Private Sub btnEnviarEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviarEmail.ItemClick
        EnviarEmailDanfeXml()
    End Sub

    Private Sub btnExportarDanfe_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarDanfe.ItemClick
        ExportarDanfeXml()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnOcultarDetalhe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarDetalhe.ItemClick
        OcultarDetahe()
    End Sub

    Private Sub btnImprimirEvento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirEvento.ItemClick
        ImprimeEvento()
    End Sub

End Class
