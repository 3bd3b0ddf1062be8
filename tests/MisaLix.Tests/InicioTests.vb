Imports Xunit
Imports MisaLix

''' <summary>
''' The start behind the licence: the login against gw_usuarios, the main screen and its menu, the
''' permission check on gw_perfil.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub OperadorEntraEMenuColocaTelaNaPrincipal()
        NaTela(Sub()
                   Dim principal = Entra("1", "1")
                   Assert.NotNull(principal)
                   Assert.True(principal.Visible)
                   Assert.False(Telas.frm_loadsistema.Visible)
                   Assert.Equal("ADMINISTRADOR", PerfildoOperadorLogado)
                   Assert.Equal("Gestor Web Office - 1 | LOJA TESTE", principal.Text)
                   Assert.Equal(NomeVersaoGw, principal.lblVersao.Caption)
                   Assert.True(principal.RibbonControl1.Pages.Count > 0)
                   ' The dashboard worker loaded the month's sales and drew its charts, and the panel shows them.
                   Assert.Single(principal.chc_vendas_produto.Titles)
                   Assert.StartsWith("Total R$", principal.chc_vendas_subgrupo.Titles(0).Text)
                   Assert.True(principal.nbcInformacoes.Visible)
                   ' A menu handler checks gw_perfil and places the screen inside the main window.
                   principal.BarButtonItem12.PerformClick()
                   Espera()
                   Dim grupos = Application.OpenForms.OfType(Of frm_relarotio_grupoSubgrupo)().Single()
                   Assert.Same(principal, grupos.Parent)
                   Assert.True(grupos.Visible)
                   Assert.True(grupos.Top >= principal.RibbonControl1.Bottom)
                   grupos.Close()
                   ' One opened through AbreFormFilho is placed and fitted the same way.
                   principal.btnRastreamentoRelatorio.PerformClick()
                   Espera()
                   Dim rastreamento = Application.OpenForms.OfType(Of frm_rastreamento_produto)().Single()
                   Assert.Same(principal, rastreamento.Parent)
                   Assert.True(rastreamento.Top >= principal.RibbonControl1.Bottom)
                   Assert.True(rastreamento.cboSetorEstoque.Properties.Items.Count > 0)
                   rastreamento.Close()
                   ' One its designer maximizes fills the area the ribbon and the status bar leave free.
                   Dim cotacao = PeloMenu("btnComprasCotacao", "frm_cotacao_compras")
                   Assert.Equal(Rectangle.FromLTRB(0, principal.RibbonControl1.Bottom, principal.ClientSize.Width, principal.RibbonStatusBar2.Top), cotacao.Bounds)
                   cotacao.Close()
               End Sub)
    End Sub

    ''' <summary>The ribbon buttons whose handlers the main screen lacked: each places its screen in the main window.</summary>
    <Theory>
    <InlineData("BarButtonItem44", "frm_solicitacao_transferencia_estoque")>
    <InlineData("BarButtonItem6", "frm_relatorio_vendas_produto")>
    <InlineData("btnCadastroMarkup", "frm_cadastro_markup")>
    <InlineData("btnCodigoCest", "frm_cadastro_imposto_cest")>
    <InlineData("btnDreConfig", "frm_financeiro_config_dre")>
    <InlineData("btnExportacaoCadastro", "frm_exportacao_cadastro")>
    <InlineData("btnFichaKardexRelatorio", "frm_ficha_kardex")>
    <InlineData("btnGerarOrcamento", "frm_orcamento")>
    <InlineData("btnGerarRps", "frm_relatorio_fiscal")>
    <InlineData("btnLivroCaixa", "frm_financeiro_livro_caixa")>
    <InlineData("btnMalaDiretaMenuNovo", "frm_mala_direta_novo")>
    <InlineData("btnNFeConfig", "frm_nfe_config")>
    <InlineData("btnNFeEmissao", "frm_nfe_emissao")>
    <InlineData("btnNFeGestor", "frm_nfe_gestor")>
    <InlineData("btnNovaRevenda", "frm_revenda")>
    <InlineData("btnProdutosNaoVendidos", "frm_rpt_produto_nao_vendido")>
    <InlineData("btnRastreamentoProduto", "frm_rastreamento_produto")>
    <InlineData("btnReceitasDespesas", "frm_relatorio_PlanoReceitaDespesa")>
    <InlineData("btnOrcamentoTransferencia", "frm_orcamento_transferencia")>
    <InlineData("btnOrcamentoGestor", "frm_orcamento_gestor")>
    Public Sub BotaoSemHandlerColocaTela(botao As String, tela As String)
        NaTela(Sub()
                   Dim principal = Entra("1", "1")
                   Mensagens.Clear()
                   CType(principal.GetType().GetProperty(botao, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(principal), DevExpress.XtraBars.BarItem).PerformClick()
                   Espera()
                   Dim aberta = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = tela)
                   Assert.Same(principal, aberta.Parent)
                   Assert.True(aberta.Visible)
                   Assert.DoesNotContain(Mensagens, Function(m) m.Contains("Acesso insuficiente"))
                   aberta.Close()
               End Sub)
    End Sub

    ''' <summary>The start's steps after the licence run to the end: MeltaNoNet.exe's version shown, the login open.</summary>
    <Fact>
    Public Sub InicioMostraVersaoDoMeltaNoNetEAbreLogin()
        NaTela(Sub()
                   Inicia()
                   Dim versao = Reflection.AssemblyName.GetAssemblyName(IO.Path.Combine(Application.StartupPath, "MeltaNoNet.exe")).Version
                   Assert.Equal("Guardião Web Versão: " & versao.ToString(2), NomeVersaoGw)
                   Assert.True(Telas.frm_loadsistema.txtoperador.Enabled)
                   Assert.True(Telas.frm_loadsistema.txtsenha.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SenhaErradaNegaAcesso()
        NaTela(Sub()
                   Inicia()
                   Mensagens.Clear()
                   Dim perfilAntes = PerfildoOperadorLogado
                   Entra("1", "9")
                   Assert.Contains("Acesso negado,operação cancelada!", Mensagens)
                   Assert.Equal("", Telas.frm_loadsistema.txtoperador.Text)
                   Assert.Equal("", Telas.frm_loadsistema.txtsenha.Text)
                   Assert.Equal(perfilAntes, PerfildoOperadorLogado)
               End Sub)
    End Sub

    <Fact>
    Public Sub OperadorDesabilitadoOuExcluidoNaoEntra()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil,desabilitado) values (1,99001,'77','BLOQUEADO','','ADMINISTRADOR',1)")
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil,excluido) values (1,99002,'77','EXCLUIDO','','ADMINISTRADOR',1)")
                   Try
                       Mensagens.Clear()
                       Entra("99001", "77")
                       Entra("99002", "77")
                       Assert.Equal(2, Mensagens.Where(Function(m) m.Contains("Acesso negado")).Count())
                       Assert.NotEqual("99001", CodigoGerente)
                       Assert.NotEqual("99002", CodigoGerente)
                   Finally
                       Banco("delete from gw_usuarios where codigo in (99001,99002)")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PerfilSemPermissaoNaoAbreTela()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_perfil (idloja,perfil) values (1,'SEM ACESSO TESTE')")
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil) values (1,99003,'88','LIMITADO','','SEM ACESSO TESTE')")
                   Try
                       Dim principal = Entra("99003", "88")
                       Assert.Equal("SEM ACESSO TESTE", PerfildoOperadorLogado)
                       Mensagens.Clear()
                       principal.BarButtonItem12.PerformClick()
                       principal.btnRastreamentoRelatorio.PerformClick()
                       Espera()
                       Assert.Equal(2, Mensagens.Where(Function(m) m.Contains("Acesso insuficiente")).Count())
                       Assert.Empty(Application.OpenForms.OfType(Of frm_relarotio_grupoSubgrupo)())
                       Assert.Empty(Application.OpenForms.OfType(Of frm_rastreamento_produto)())
                   Finally
                       Banco("delete from gw_usuarios where codigo=99003")
                       Banco("delete from gw_perfil where perfil='SEM ACESSO TESTE'")
                   End Try
                   ' A second login (as after a log-off) shows the same main screen again.
                   Dim outra = Entra("1", "1")
                   Assert.True(outra.Visible)
                   Assert.Equal("ADMINISTRADOR", PerfildoOperadorLogado)
               End Sub)
    End Sub

    ''' <summary>
    ''' The grids' shared drag and drop of rows: a row dragged down and dropped after a later row lands after it, one
    ''' dragged up and dropped before an earlier row lands before it.
    ''' </summary>
    <Fact>
    Public Sub LinhaArrastadaCaiDepoisOuAntesDaLinhaDoAlvo()
        NaTela(Sub()
                   Dim tabela As New DataTable
                   tabela.Columns.Add("item")
                   For Each item In {"A", "B", "C", "D", "E", "F"}
                       tabela.Rows.Add(item)
                   Next
                   Dim janela As New Form With {.Size = New Size(400, 300), .StartPosition = FormStartPosition.Manual, .Location = New Point(100, 100)}
                   Dim grade As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
                   Dim vista As New DevExpress.XtraGrid.Views.Grid.GridView(grade)
                   grade.MainView = vista
                   grade.DataSource = tabela
                   janela.Controls.Add(grade)
                   janela.Show()
                   Espera()
                   Dim interna = grade.Controls.OfType(Of DataGridView)().Single()
                   Dim solta = Sub(linha As Integer, alvo As Integer, tipo As DevExpress.Utils.DragDrop.InsertType)
                                   Dim celula = interna.GetCellDisplayRectangle(0, alvo, False)
                                   Cursor.Position = interna.PointToScreen(New Point(celula.X + celula.Width \ 2, celula.Y + celula.Height \ 2))
                                   mdl_eventos_form.Global_Behavior_DragDrop(grade, New DevExpress.Utils.DragDrop.DragDropEventArgs(vista, vista, New Integer() {linha}, DevExpress.Utils.DragDrop.DragDropActions.Move) With {.InsertType = tipo})
                                   Espera()
                               End Sub
                   Dim ordem = Function() String.Concat(tabela.Rows.Cast(Of DataRow)().Select(Function(r) r("item").ToString))
                   solta(1, 4, DevExpress.Utils.DragDrop.InsertType.After)
                   Assert.Equal("ACDEBF", ordem())
                   solta(3, 1, DevExpress.Utils.DragDrop.InsertType.Before)
                   Assert.Equal("AECDBF", ordem())
                   janela.Close()
               End Sub)
    End Sub

End Class
