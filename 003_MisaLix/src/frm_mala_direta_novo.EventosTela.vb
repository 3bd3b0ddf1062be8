' Routes the form's keyboard, mouse, toolbar and tab events to the form's own routines for
' filtering, filter groups, exports, label printing, the image library, e-mail templates, e-mail
' settings and campaign search. Closing the window is always cancelled and handed to VoltaTela,
' and each time the form becomes visible again NovoFormLoad runs. The e-mail preview exports the
' txtEmailBase document to HTML and writes it to a timestamped file under TempImg in the startup
' folder. It then either opens that file or returns its path. The shared emailTeste field is set
' just before EnviarEmailCliente so that routine can tell a test send from a real one.
Imports DevExpress.Export
Imports DevExpress.Office.Utils
Imports DevExpress.Printing.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Services
Imports System.IO

Partial Public Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Supplies URIs to the HTML exporter: an empty string for CSS, and each image's own Uri. Image
    ''' sources in the exported HTML therefore come from the Uri the OfficeImage already carries.
    ''' </summary>
    Public Class CustomUriProvider
        Implements IUriProvider
        Public Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String Implements IUriProvider.CreateCssUri
            Return String.Empty
        End Function

        Public Function CreateImageUri(rootUri As String, image As OfficeImage, relativeUri As String) As String Implements IUriProvider.CreateImageUri
            Return image.Uri
        End Function
    End Class

    ''' <summary>
    ''' Returns the HTML file path only when visualizar is False. When it is True, the file is
    ''' opened and the function returns Nothing, and any error also ends in Nothing, so callers must
    ''' check for it.
    ''' </summary>
    Public Function VisualizarDocumentoEmail(ByVal visualizar As Boolean) As String

        Try

            Dim retorno As String = ""

            ' Date parts are joined without padding, so 5 March 2024 14:07:09.003 gives
            ' "53202414793.html". Different instants can map to the same name, which is why an
            ' existing file is deleted below.
            Dim pathTemp As String = Application.StartupPath & "\TempImg\" &
                                     Date.Now.Day & Date.Now.Month & Date.Now.Year &
                                     Date.Now.Hour & Date.Now.Minute &
                                     Date.Now.Second & Date.Now.Millisecond & ".html"

            Dim options As New DevExpress.XtraRichEdit.Export.HtmlDocumentExporterOptions With {.Encoding = System.Text.Encoding.Unicode}

            ' BeginUpdateDocument is paired with EndUpdateDocument in the Finally, so the editor's
            ' update is closed even if the HTML export throws.
            Dim documentoSelecao As SubDocument = txtEmailBase.Document.Selection.BeginUpdateDocument()
            Try
                ' Exports the whole document range rather than the current selection, passing
                ' CustomUriProvider so image links are built from each image's Uri.
                retorno = CType(txtEmailBase.Document, DevExpress.XtraRichEdit.API.Native.SubDocument).GetHtmlText(CType(txtEmailBase.Document, DevExpress.XtraRichEdit.API.Native.SubDocument).Range, New CustomUriProvider())
            Finally
                txtEmailBase.Document.Selection.EndUpdateDocument(documentoSelecao)
            End Try

            Dim processaArquivo As StreamWriter
            'Processar arquivo html
            If Not File.Exists(pathTemp) Then
                ' The writer is opened in append mode, but the file was just found absent or
                ' deleted, so it always starts empty.
                processaArquivo = My.Computer.FileSystem.OpenTextFileWriter(pathTemp, True)
            Else
                File.Delete(pathTemp)
                processaArquivo = My.Computer.FileSystem.OpenTextFileWriter(pathTemp, True)
            End If

            'Grava conteúdo do editor rich em arquivo html
            processaArquivo.WriteLine(retorno)
            ' Closing flushes the HTML to disk before the browser or the caller reads the file.
            processaArquivo.Close()

            If visualizar Then
                'Abrindo arquivo html no navegador padrão do usuario
                Process.Start(pathTemp)

            Else
                Return pathTemp
            End If

        Catch ex As Exception

            ' The error is shown to the user and execution falls through to return Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Cancelling means this close request never closes the form itself; what happens next is left
    ''' entirely to VoltaTela.
    ''' </summary>
    Private Sub frm_mala_direta_novo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        e.Cancel = True
        VoltaTela()

    End Sub

    ''' <summary>
    ''' Shortcuts are ignored while the form is disabled. WinForms only delivers keys pressed inside
    ''' child controls to this form-level handler when KeyPreview is on.
    ''' </summary>
    Private Sub frm_mala_direta_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Enabled = True Then


            If e.KeyCode = Keys.F3 Then

                NovoForm()

            End If

            If e.KeyCode = Keys.F9 Then

                RealizaFiltro()

            End If

            If e.KeyCode = Keys.F5 Then

                GravaGrupoFiltro()

            End If


            If e.KeyCode = Keys.Escape Then

                VoltaTela()

            End If

        End If

    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, so the reload is limited to the moment the form
    ''' appears.
    ''' </summary>
    Private Sub frm_mala_direta_novo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        If Me.Visible Then

            NovoFormLoad()

        End If

    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick

        VoltaTela()

    End Sub

    Private Sub btnRealizaFiltro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRealizaFiltro.ItemClick

        RealizaFiltro()

    End Sub

    ''' <summary>
    ''' Shared by five numeric fields; the typed character is replaced by whatever SomenteNumeros
    ''' returns for it.
    ''' </summary>
    Private Sub txtCep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCep.KeyPress, txtComecarPosicao.KeyPress, txtSemPedido.KeyPress, txtDia.KeyPress, txtMes.KeyPress

        e.KeyChar = SomenteNumeros(e)

    End Sub

    Private Sub btnGravaGrupo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravaGrupo.ItemClick

        GravaGrupoFiltro()

    End Sub

    Private Sub grdControlGrupos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlGrupos.DoubleClick

        CarregaGrupoSelecionado()

    End Sub

    Private Sub grdControlGrupos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlGrupos.KeyDown

        If e.KeyCode = Keys.Enter Then

            CarregaGrupoSelecionado()

        End If

        If e.KeyCode = Keys.Delete Then

            ExcluiGrupo()

        End If

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick

        NovoForm()

    End Sub

    Private Sub btnExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportaExcel.ItemClick

        ExportarExcel(True)

    End Sub

    Private Sub btnExportarCsv_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarCsv.ItemClick

        ExportarExcel(False)

    End Sub

    Private Sub btnImprimeEtiqueta_Click(sender As Object, e As EventArgs) Handles btnImprimeEtiqueta.Click

        ImprimeEtiqueta(False)

    End Sub

    Private Sub btnImprimeRemetente_Click(sender As Object, e As EventArgs)

        ImprimeEtiqueta(True)

    End Sub

    ''' <summary>
    ''' The tab's caption text, not its index, decides which buttons are hidden, so renaming a tab
    ''' changes this behaviour.
    ''' </summary>
    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged

        OcultaBotoes(e.Page.Text)

    End Sub

    Private Sub btnVisualizarDoc_Click(sender As Object, e As EventArgs) Handles btnVisualizarDoc.Click

        Call VisualizarDocumentoEmail(True)

    End Sub

    Private Sub btnAbrirImagem_Click(sender As Object, e As EventArgs) Handles btnAbrirImagem.Click

        AbrirImagem()

    End Sub

    Private Sub btnSalvarImagem_Click(sender As Object, e As EventArgs) Handles btnSalvarImagem.Click

        GravaImagemProvedor()

    End Sub

    Private Sub grdControlBiblioteca_DoubleClick(sender As Object, e As EventArgs) Handles grdControlBiblioteca.DoubleClick

        Call InserirImagemDocumento()

    End Sub

    Private Sub grdControlBiblioteca_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlBiblioteca.KeyDown

        If e.KeyCode = Keys.Delete Then

            Call ExcluirImagemProvedor()

        End If

    End Sub

    ''' <summary>
    ''' Clicking a library row refreshes the image preview for that row.
    ''' </summary>
    Private Sub grdControlBiblioteca_Click(sender As Object, e As EventArgs) Handles grdControlBiblioteca.Click

        CarregaImagemLista()

    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved focus, so the preview matches the newly
    ''' focused row during arrow-key navigation.
    ''' </summary>
    Private Sub grdControlBiblioteca_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlBiblioteca.KeyUp

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            CarregaImagemLista()

        End If

    End Sub

    Private Sub btnSalvaDoc_Click(sender As Object, e As EventArgs) Handles btnSalvaDoc.Click

        SalvaModeloEmail()

    End Sub

    Private Sub btnExcluirDoc_Click(sender As Object, e As EventArgs) Handles btnExcluirDoc.Click

        ExcluiModeloEmail()

    End Sub

    Private Sub grdControlModelos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlModelos.KeyDown

        If e.KeyCode = Keys.Delete Then

            ExcluiModeloEmail()


        End If

    End Sub

    Private Sub btnNovoDoc_Click(sender As Object, e As EventArgs) Handles btnNovoDoc.Click

        NovoModeloEtiqueta()

    End Sub

    Private Sub grdControlModelos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlModelos.DoubleClick

        CarregaModeloEmailSelecionado()

    End Sub



    Private Sub btnGravarEmail_Click(sender As Object, e As EventArgs) Handles btnGravarEmail.Click

        GravaEmailConfig(True)

    End Sub

    ''' <summary>
    ''' As with the main tabs, the destination tab is identified by its caption text.
    ''' </summary>
    Private Sub tabGrupoDestino_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGrupoDestino.SelectedPageChanged

        SelecionaTabDestino(e.Page.Text)

    End Sub

    Private Sub txtPortaSmtp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPortaSmtp.KeyPress

        e.KeyChar = SomenteNumeros(e)

    End Sub

    Private Sub btnEmailTeste_Click(sender As Object, e As EventArgs) Handles btnEmailTeste.Click

        ' Must be set before EnviarEmailCliente runs, since this field is the only difference
        ' between the test send and the real send.
        emailTeste = True
        EnviarEmailCliente()


    End Sub

    Private Sub btnEmailEnvio_Click(sender As Object, e As EventArgs) Handles btnEmailEnvio.Click

        emailTeste = False
        EnviarEmailCliente()

    End Sub

    Private Sub cboOpcaoProcura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoProcura.SelectedIndexChanged

        OcultaCamposProcura()

    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click

        ConsultaCampanhas()

    End Sub

    Private Sub grdControlResultado_Click(sender As Object, e As EventArgs) Handles grdControlResultado.Click

        CarregaListagemCampanha()

    End Sub

    Private Sub grdControlResultado_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlResultado.KeyUp

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            ' Keeps the campaign listing in step with arrow-key navigation, mirroring the click
            ' handler above.
            CarregaListagemCampanha()

        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter in the end-date field runs the campaign search without reaching for the
    ''' button.
    ''' </summary>
    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown

        If e.KeyCode = Keys.Enter Then

            ConsultaCampanhas()

        End If

    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown

        If e.KeyCode = Keys.Enter Then

            ConsultaCampanhas()

        End If

    End Sub

    Private Sub chkSomenteGw_CheckedChanged(sender As Object, e As EventArgs) Handles chkSomenteGw.CheckedChanged

        StatusCampoRevenda()

    End Sub

    Private Sub btnHiperLink_Click(sender As Object, e As EventArgs) Handles btnHiperLink.Click

        InserirTagLink()

    End Sub

End Class
