''' <summary>
''' The barcode labels' routines (products searched into the list with the quantity of labels each, printed by
''' cls_gerador_codigo_barras on the chosen label model, or kept as a favourite list of the operator through the
''' module's favourites functions) and the handlers the form's controls name.
''' </summary>
Partial Public Class frm_gerador_codigo_barras

    Dim frmAtivo As Boolean

#Region "Rotinas"

    Private Sub Novo()
        Try
            grdControlProdutosCodigoBarras.DataSource = Nothing
            txtCriterio.Text = ""
            txtNomeFavorito.Text = ""
            txtCriterio.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>The products found join the list (those in it keep their quantity); only the quantity is typed.</summary>
    Private Sub MostraProdutos(produtos As DataTable)
        grdControlProdutosCodigoBarras.DataSource = produtos
        grdViewProdutosCodigoBarras.Columns("id").Visible = False
        grdViewProdutosCodigoBarras.Columns("Código").OptionsColumn.AllowEdit = False
        grdViewProdutosCodigoBarras.Columns("Descrição").OptionsColumn.AllowEdit = False
        grdViewProdutosCodigoBarras.BestFitColumns()
    End Sub

    Private Sub Pesquisa()
        Try
            If IsNothing(gerarCodigoBarra) Then gerarCodigoBarra = New cls_gerador_codigo_barras
            gerarCodigoBarra.idLojaCadastro = Idloja
            MostraProdutos(gerarCodigoBarra.CarregaInformacoesCodigoBarra(cboOpcaoProcura.Text, txtCriterio.Text, grdControlProdutosCodigoBarras.DataSource))
            txtCriterio.SelectAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaFavoritos()
        Try
            grdControlFavoritos.DataSource = CarregaDadosListaFavoritosProdutoCodigoBarras()
            grdViewFavoritos.Columns("Id").Visible = False
            grdViewFavoritos.Columns("Titulo").OptionsColumn.AllowEdit = False
            grdViewFavoritos.Columns("Excluir").ColumnEdit = RepositoryItemButtonEdit1
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Function FavoritoSelecionado() As String
        Return Convert.ToString(grdViewFavoritos.GetFocusedRowCellValue("Titulo"))
    End Function

    ''' <summary>The favourite list's products in the list, and its label model, barcode and shown fields in the filter.</summary>
    Private Sub AbreFavorito()
        If FavoritoSelecionado() = "" Then Exit Sub
        If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
        Try
            If IsNothing(gerarCodigoBarra) Then gerarCodigoBarra = New cls_gerador_codigo_barras
            gerarCodigoBarra.idLojaCadastro = Idloja
            gerarCodigoBarra.utilitariosBarra = utilitarios
            utilitarios.BarraProgressoInicializa(Me)
            MostraProdutos(gerarCodigoBarra.CarregaListaProdutosCodigoBarrasFavoritos(FavoritoSelecionado()))
            gerarCodigoBarra.CarregaCamposProdutosFavoritos(FavoritoSelecionado())
            cboSelecionaModeloEtiqueta.Text = gerarCodigoBarra.selecionaModeloEtiqueta
            cboSelecioneModeloCodigoBarras.Text = gerarCodigoBarra.selecioneModeloCodigoBarras
            chkExibirCodigo.Checked = gerarCodigoBarra.exibirCodigo
            chkExibirDescricao.Checked = gerarCodigoBarra.exibirDescricao
            chkExibirValor.Checked = gerarCodigoBarra.exibirValor
            txtNomeFavorito.Text = FavoritoSelecionado()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
        utilitarios.BarraProgressoFecha()
    End Sub

    Private Sub GravaFavorito()
        Try
            If Trim(txtNomeFavorito.Text) = "" Then
                MsgBox("Informe o nome do favorito.", MsgBoxStyle.Critical, "Gw")
                txtNomeFavorito.Focus()
                Exit Sub
            End If
            If grdViewProdutosCodigoBarras.RowCount = 0 Then
                MsgBox("Pesquise os produtos do favorito.", MsgBoxStyle.Critical, "Gw")
                txtCriterio.Focus()
                Exit Sub
            End If
            Dim idModelo As Object = ConsultaMysqlParametros("select id from gw_etiqueta_modelo where excluido=0 and idloja=@p0 and titulo=@p1", Idloja, cboSelecionaModeloEtiqueta.Text).AsEnumerable().Select(Function(r) r("id")).FirstOrDefault()
            For Each linha As DataRow In CType(grdControlProdutosCodigoBarras.DataSource, DataTable).Rows
                If Not GravaRelatorioFavoritoProdutoCodigoBarras(Trim(txtNomeFavorito.Text), linha("Código"), linha("Descrição").ToString, linha("Quantidade"), If(idModelo, 0), cboSelecionaModeloEtiqueta.Text,
                                                                 cboSelecioneModeloCodigoBarras.Text, chkExibirCodigo.Checked, chkExibirDescricao.Checked, chkExibirValor.Checked) Then Exit Sub
            Next
            MsgBox("Operação realizado com sucesso.", MsgBoxStyle.Information, "Gw")
            CarregaFavoritos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub ExcluiFavorito()
        If FavoritoSelecionado() = "" Then Exit Sub
        If MsgBox("Você confirma a exclusão do favorito.: " & FavoritoSelecionado() & "?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then
            DeletaRelatorioFavoritoProdutoCodigoBarras(FavoritoSelecionado())
            CarregaFavoritos()
        End If
    End Sub

    ''' <summary>On paper (DESKJET) as a report, or straight to the USB label printer chosen.</summary>
    Private Sub Imprimir()
        Try
            If cboSelecionaModeloEtiqueta.Text = "" Or cboSelecioneModeloCodigoBarras.Text = "" Or cboImpressora.Text = "" Then
                MsgBox("Selecione o modelo de etiqueta, o modelo do código de barras e a impressora.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewProdutosCodigoBarras.RowCount = 0 Then
                MsgBox("Pesquise os produtos das etiquetas.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNothing(gerarCodigoBarra) Then gerarCodigoBarra = New cls_gerador_codigo_barras
            gerarCodigoBarra.idLojaCadastro = Idloja
            If cboImpressora.Text = "DESKJET" Then
                gerarCodigoBarra.ImprimirDeskjet(cboSelecioneModeloCodigoBarras.Text, cboSelecionaModeloEtiqueta.Text, grdViewProdutosCodigoBarras, chkExibirCodigo.Checked, chkExibirDescricao.Checked, chkExibirValor.Checked)
            Else
                gerarCodigoBarra.ImprimirEtiquetadora(cboSelecioneModeloCodigoBarras.Text, cboSelecionaModeloEtiqueta.Text, cboImpressora.Text, grdViewProdutosCodigoBarras, chkExibirCodigo.Checked, chkExibirDescricao.Checked, chkExibirValor.Checked)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Formulário"

    Private Sub frm_gerador_codigo_barras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CarregaModeloEtiquetaCombo(cboSelecionaModeloEtiqueta)
            CarregaCodigoBarraCombo(cboSelecioneModeloCodigoBarras)
            CarregaOpcoesProcuraCombo(cboOpcaoProcura)
            cboOpcaoProcura.Text = "DESCRIÇÃO"
            cboImpressora.Properties.Items.Clear()
            cboImpressora.Properties.Items.AddRange({"DESKJET", "ARGOX"})
            cboImpressora.Text = "DESKJET"
            chkExibirCodigo.Checked = True : chkExibirDescricao.Checked = True : chkExibirValor.Checked = True
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>The favourites load on the first activation, as the suppliers' form does.</summary>
    Private Sub frm_gerador_codigo_barras_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If frmAtivo = False Then
            CarregaFavoritos()
            frmAtivo = True
        End If
    End Sub

    Private Sub frm_gerador_codigo_barras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

#End Region

#Region "Pesquisa e favoritos"

    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click
        Pesquisa()
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then Pesquisa()
    End Sub

    Private Sub btnLimpaGrid_Click(sender As Object, e As EventArgs) Handles btnLimpaGrid.Click
        grdControlProdutosCodigoBarras.DataSource = Nothing
    End Sub

    ''' <summary>The button beside the favourite's name (and the loose one of the same name) saves the list under it.</summary>
    Private Sub btnGravaFavorito_Click(sender As Object, e As EventArgs) Handles btnGravaFavorito.Click, btnGravarFavoritos.Click
        GravaFavorito()
    End Sub

    ''' <summary>A click on the Excluir column deletes the favourite; elsewhere it names it for saving again.</summary>
    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        If grdViewFavoritos.FocusedColumn IsNot Nothing AndAlso grdViewFavoritos.FocusedColumn.FieldName = "Excluir" Then
            ExcluiFavorito()
        ElseIf FavoritoSelecionado() <> "" Then
            txtNomeFavorito.Text = FavoritoSelecionado()
        End If
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        AbreFavorito()
    End Sub

    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyDown
        If e.KeyCode = Keys.Enter Then AbreFavorito()
        If e.KeyCode = Keys.Delete Then ExcluiFavorito()
    End Sub

    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyUp
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) AndAlso FavoritoSelecionado() <> "" Then txtNomeFavorito.Text = FavoritoSelecionado()
    End Sub

#End Region

End Class
