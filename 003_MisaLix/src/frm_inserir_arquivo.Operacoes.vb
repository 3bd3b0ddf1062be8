Imports NTwain
Imports NTwain.Data

''' <summary>
''' The archive's document screen. Insertion: the drawer or folder picked in the archive's tree, a title and a
''' competence date, and the page scanned (the scanner of the Modelo(s) combo) and/or written in the editor, made one
''' PDF that goes to the server's arquivodigital/(loja) folder and a row of gw_arquivo_digital_documento. Search: the
''' documents by period or criterion in a tree, a document's PDF shown, deleted with a reason (frm_motivo_exclusao).
''' </summary>
Partial Public Class frm_inserir_arquivo

    Dim pesquisaPorPeriodo As Boolean = True

#Region "Rotinas"

    Private Sub Novo()
        Try
            txtTituloInclusao.Text = ""
            dtpDataInclusao.EditValue = Date.Today
            recEditorTextoImagem.CreateNewDocument()
            NomeImagem = ""
            txtTituloInclusao.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CriaColunas(lista As DevExpress.XtraTreeList.TreeList)
        lista.KeyFieldName = "idPrincipal"
        lista.ParentFieldName = "idFilho"
        For Each campo As String In {"Arquivo", "Data", "Operador"}
            lista.Columns.AddField(campo).Visible = True
            lista.Columns(campo).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub CarregaListaArquivos()
        Try
            tlListaArquivos.DataSource = CadastroArquivoDigital.CarregaListaArquivosGavetas()
            tlListaArquivos.ExpandAll()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>The documents of the period (porPeriodo) or of the criterion in the search tree.</summary>
    Private Sub Pesquisa(porPeriodo As Boolean)
        Try
            pesquisaPorPeriodo = porPeriodo
            tlArquivosPesquisa.DataSource = InsersaoArquivoDigital.PesquisaDocumentos(If(porPeriodo, cmbPesquisarData.Text, ""), dtpInicial.DateTime, dtpFinal.DateTime,
                                                                                      If(porPeriodo, "", cmbOpcoes.Text), txtCriterio.Text)
            tlArquivosPesquisa.ExpandAll()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>The text of the editor and the page scanned, one PDF (iTextSharp).</summary>
    Private Sub GeraPdf(destino As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(destino))
        Using arquivo As New IO.FileStream(destino, IO.FileMode.Create)
            Dim documento As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4)
            iTextSharp.text.pdf.PdfWriter.GetInstance(documento, arquivo)
            documento.Open()
            If recEditorTextoImagem.Text <> "" Then documento.Add(New iTextSharp.text.Paragraph(recEditorTextoImagem.Text))
            If NomeImagem <> "" Then
                Dim imagem = iTextSharp.text.Image.GetInstance(NomeImagem)
                imagem.ScaleToFit(documento.PageSize.Width - documento.LeftMargin - documento.RightMargin, documento.PageSize.Height - documento.TopMargin - documento.BottomMargin)
                documento.Add(imagem)
            End If
            documento.Close()
        End Using
    End Sub

    Private Sub Gravar()
        Try
            txtTituloInclusao.Text = Trim(RemoveAcentos(UCase(txtTituloInclusao.Text)))
            If Gaveta = "" Then
                MsgBox("Selecione na lista de arquivos a gaveta ou a pasta do documento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                tlListaArquivos.Focus()
                Exit Sub
            End If
            If txtTituloInclusao.Text = "" Then
                MsgBox("Informe o título do documento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                txtTituloInclusao.Focus()
                Exit Sub
            End If
            If recEditorTextoImagem.Text = "" And NomeImagem = "" Then
                MsgBox("Escaneie ou escreva o documento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                recEditorTextoImagem.Focus()
                Exit Sub
            End If
            InsersaoArquivoDigital.nome_arquivo = Arquivo
            InsersaoArquivoDigital.nome_gaveta = Gaveta
            InsersaoArquivoDigital.nome_pasta = Pasta
            InsersaoArquivoDigital.titulo = txtTituloInclusao.Text
            InsersaoArquivoDigital.data_competencia = dtpDataInclusao.DateTime
            If InsersaoArquivoDigital.verificatitulo() Then
                MsgBox("O Titulo: " & txtTituloInclusao.Text & " já esta sendo usado, por favor troque o titulo. Operação cancelada.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
                txtTituloInclusao.Focus()
                Exit Sub
            End If
            Dim nome As String = "Documento" & InsersaoArquivoDigital.GeraNumeroDocumento() & ".pdf"
            GeraPdf(Application.StartupPath & "\TempImg\" & nome)
            If Not ProvedorGravaArquivo("/Gwfuncoes/salvararquivo.php?caminho=arquivodigital/" & Idloja & "/", Application.StartupPath & "\TempImg\" & nome) Then
                MsgBox("Não foi possível enviar o documento ao servidor, operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            InsersaoArquivoDigital.nome_documento = nome
            InsersaoArquivoDigital.GravaDocumento()
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>The focused document's PDF, fetched from the server, in the search's viewer.</summary>
    Private Sub Visualizar()
        Try
            Dim no = tlArquivosPesquisa.FocusedNode
            If IsNothing(no) OrElse CInt(no.GetValue("Tipo")) <> 3 Then Exit Sub
            Dim nome As String = no.GetValue("Documento").ToString
            If Not BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/arquivodigital/" & Idloja & "/" & nome, "\" & nome, Application.StartupPath & "\TempImg") Then
                MsgBox("Não foi possível baixar o documento do servidor.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            pdfImprimir = Application.StartupPath & "\TempImg\" & nome
            PdfViewerPesquisa.LoadDocument(pdfImprimir)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>The focused document deleted with the reason frm_motivo_exclusao asks for.</summary>
    Private Sub ExcluirDocumento()
        Try
            Dim no = tlArquivosPesquisa.FocusedNode
            If IsNothing(no) OrElse CInt(no.GetValue("Tipo")) <> 3 Then Exit Sub
            FormChamaMotivoExclusao = "ARQUIVO DIGITAL INSERÇÃO DOCUMENTO"
            frm_motivo_exclusao.ShowDialog()
            Pesquisa(pesquisaPorPeriodo)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>The TWAIN session, opened once, and its scanners in the Modelo(s) combo; none: no scan button.</summary>
    Private Sub CarregaScanners()
        Try
            If Not twainJaFoiInicializado Then
                appId = TWIdentity.CreateFromAssembly(DataGroups.Image, Reflection.Assembly.GetExecutingAssembly())
                twain = New TwainSession(appId)
                AddHandler twain.DataTransferred, AddressOf ImagemEscaneada
                twain.Open()
                twainJaFoiInicializado = True
            End If
            ricmbModelo.Items.Clear()
            For Each fonte As DataSource In twain
                ricmbModelo.Items.Add(fonte.Name)
            Next
            rpgEscanner.Visible = ricmbModelo.Items.Count > 0
        Catch ex As Exception
            rpgEscanner.Visible = False
        End Try
    End Sub

    Private Sub Escanear()
        Try
            scanner = twain.FirstOrDefault(Function(fonte) fonte.Name = Convert.ToString(cmbModelo.EditValue))
            If IsNothing(scanner) Then
                MsgBox("Selecione o scanner em Modelo(s).", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            scanner.Open()
            scanner.Enable(SourceEnableMode.NoUI, False, Me.Handle)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
        End Try
    End Sub

    ''' <summary>The page scanned, kept in TempImg for the document's PDF and shown as that PDF.</summary>
    Private Sub ImagemEscaneada(sender As Object, e As DataTransferredEventArgs)
        Try
            NomeImagem = Application.StartupPath & "\TempImg\Digitalizacao" & CodigoUsuarioAbertura & ".jpg"
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(NomeImagem))
            Using imagem = System.Drawing.Image.FromStream(e.GetNativeImageStream())
                imagem.Save(NomeImagem, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            GeraPdf(Application.StartupPath & "\TempImg\Digitalizacao" & CodigoUsuarioAbertura & ".pdf")
            PdfVExibirImagem.LoadDocument(Application.StartupPath & "\TempImg\Digitalizacao" & CodigoUsuarioAbertura & ".pdf")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Voltar()
        If txtTituloInclusao.Text <> "" AndAlso MsgBox("Deseja realmente fechar esse formulário ?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.No Then Exit Sub
        Me.Close()
    End Sub

#End Region

#Region "Formulário"

    Private Sub frm_inserir_arquivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            InsersaoArquivoDigital = New cls_insersao_arquivo_digital With {.idLojaCadastro = Idloja}
            CadastroArquivoDigital = New cls_cadastro_arquivo_digital With {.idlojaArquivoDigital = Idloja}
            CriaColunas(tlListaArquivos)
            CriaColunas(tlArquivosPesquisa)
            cmbOpcoes.Properties.Items.AddRange({"TÍTULO", "ARQUIVO", "GAVETA", "PASTA"})
            cmbOpcoes.Text = "TÍTULO"
            cmbPesquisarData.Properties.Items.AddRange({"COMPETÊNCIA", "INCLUSÃO"})
            cmbPesquisarData.Text = "COMPETÊNCIA"
            dtpInicial.EditValue = Date.Today
            dtpFinal.EditValue = Date.Today
            CarregaScanners()
            TabArquivoImagem.SelectedTabPage = tab_insercao
            MostraBotoes()
            CarregaListaArquivos()
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_inserir_arquivo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 AndAlso TabArquivoImagem.SelectedTabPage Is tab_insercao Then Gravar()
        If e.KeyCode = Keys.Escape Then Voltar()
    End Sub

    ''' <summary>Insertion shows save and scan; search shows delete, print, e-mail and rename, and loads the period's documents.</summary>
    Private Sub MostraBotoes()
        Dim insercao As Boolean = TabArquivoImagem.SelectedTabPage Is tab_insercao
        rpgGravar.Visible = insercao
        rpgEscanner.Visible = insercao AndAlso ricmbModelo.Items.Count > 0
        rpgExcluir.Visible = Not insercao
        rpgImprimir.Visible = Not insercao
        rpgEnviarEmail.Visible = Not insercao
        rpgAlterar.Visible = Not insercao
    End Sub

    Private Sub TabArquivoImagem_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabArquivoImagem.SelectedPageChanged
        MostraBotoes()
        If TabArquivoImagem.SelectedTabPage Is tab_insercao Then CarregaListaArquivos() Else Pesquisa(True)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnScannear_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnScannear.ItemClick
        Escanear()
    End Sub

    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        If TabArquivoImagem.SelectedTabPage Is tab_insercao Then tlListaArquivos.ExpandAll() Else tlArquivosPesquisa.ExpandAll()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        If TabArquivoImagem.SelectedTabPage Is tab_insercao Then tlListaArquivos.CollapseAll() Else tlArquivosPesquisa.CollapseAll()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

#End Region

#Region "Listas e pesquisa"

    ''' <summary>The archive, drawer and folder of the node picked: where the document goes.</summary>
    Private Sub tlListaArquivos_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlListaArquivos.FocusedNodeChanged
        Try
            If IsNothing(e.Node) Then Exit Sub
            Dim nomes As New List(Of String)
            Dim no = e.Node
            While no IsNot Nothing
                nomes.Insert(0, no.GetValue("Arquivo").ToString)
                no = no.ParentNode
            End While
            nomes.AddRange({"", ""})
            Arquivo = nomes(0) : Gaveta = nomes(1) : Pasta = nomes(2)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub tlListaArquivos_GetStateImage(sender As Object, e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles tlListaArquivos.GetStateImage
        e.NodeImageIndex = Math.Min(e.Node.Level, 2)
    End Sub

    Private Sub tlArquivosPesquisa_GetStateImage(sender As Object, e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles tlArquivosPesquisa.GetStateImage
        e.NodeImageIndex = CInt(e.Node.GetValue("Tipo"))
    End Sub

    ''' <summary>The document picked in the search, for renaming and deleting.</summary>
    Private Sub tlArquivosPesquisa_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlArquivosPesquisa.FocusedNodeChanged
        If IsNothing(e.Node) Then Exit Sub
        ArquivoPesquisa = e.Node.GetValue("NomeArquivo").ToString
        GavetaPesquisa = e.Node.GetValue("NomeGaveta").ToString
        PastaPesquisa = e.Node.GetValue("NomePasta").ToString
        DocumentoPesquisa = e.Node.GetValue("Titulo").ToString
    End Sub

    Private Sub tlArquivosPesquisa_DoubleClick(sender As Object, e As EventArgs) Handles tlArquivosPesquisa.DoubleClick
        Visualizar()
    End Sub

    Private Sub tlArquivosPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles tlArquivosPesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then Visualizar()
        If e.KeyCode = Keys.Delete Then ExcluirDocumento()
    End Sub

    Private Sub btnPeriodo_Click(sender As Object, e As EventArgs) Handles btnPeriodo.Click
        Pesquisa(True)
    End Sub

    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Keys.Enter Then Pesquisa(True)
    End Sub

    Private Sub btnProcuraCriterio_Click(sender As Object, e As EventArgs) Handles btnProcuraCriterio.Click
        Pesquisa(False)
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then Pesquisa(False)
    End Sub

#End Region

End Class
