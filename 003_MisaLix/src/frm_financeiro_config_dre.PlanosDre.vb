Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function GradeCadastro(nivel As Integer) As GridView
        Return {grdViewPlano1Cadastro, grdViewPlano2Cadastro, grdViewPlano3Cadastro, grdViewPlano4Cadastro}(nivel)
    End Function

    Private Function GradeVinculado(nivel As Integer) As GridView
        Return {grdViewPlano1Vinculado, grdViewPlano2Vinculado, grdViewPlano3Vinculado, grdViewPlano4Vinculado}(nivel)
    End Function

    Private Function GradeNaoVinculado(nivel As Integer) As GridView
        Return {grdViewPlano1NaoVinculado, grdViewPlano2NaoVinculado, grdViewPlano3NaoVinculado, grdViewPlano4NaoVinculado}(nivel)
    End Function

    ' The values focused on the grids of the levels above nivel.
    Private Function PlanosAcima(nivel As Integer, grade As Func(Of Integer, GridView)) As String()
        Return Enumerable.Range(0, nivel).Select(Function(n) Convert.ToString(grade(n).GetFocusedRowCellValue("Plano" & (n + 1)))).ToArray
    End Function

    Private Sub frm_financeiro_config_dre_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim categorias As New DataTable
            categorias.Columns.Add("Descrição", GetType(String))
            For Each setor As String In cls_financeiro_config_dre.SetoresConfiguraveis.Concat({"Vendas de Produtos", "Vendas de Mercadorias", "Vendas de Serviços", "(-)Descontos", "(-)Cortesia",
                                                                                             "(-)Comissões", "Custo dos Produtos Vendidos", "Custo das Mercadorias", "Custo dos Serviços Prestados",
                                                                                             "(-)Despesas Com Taxas", "Aplicações", "Diferença de Caixa"})
                categorias.Rows.Add(setor)
            Next
            grdControlSetorDre.MainView = grdViewCategorias
            AddHandler grdViewCategorias.RowCellStyle, AddressOf grdViewCategorias_RowCellStyl
            AddHandler grdViewCategorias.FocusedRowChanged, Sub() SelecionaSetor()
            AddHandler btnVoltar.ItemClick, AddressOf btnVoltar_ItemClick
            AddHandler btnVisualizar.ItemClick, AddressOf btnVisualizar_ItemClick
            grdControlSetorDre.DataSource = categorias
            grdViewCategorias.OptionsBehavior.Editable = False
            Dim marcas As EventHandler() = {AddressOf chkPlano1_CheckedChanged, AddressOf chkPlano2_CheckedChanged, AddressOf chkPlano3_CheckedChanged, AddressOf chkPlano4_CheckedChanged}
            For n As Integer = 0 To 3
                Dim marca As New RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0"}
                AddHandler marca.CheckedChanged, marcas(n)
                Dim controle = GradeCadastro(n).GridControl
                CriaColunaGridGeral(GradeCadastro(n), controle, True, "Check", DevExpress.Utils.FormatType.None, True, False, "", False)
                GradeCadastro(n).Columns("Check").ColumnEdit = marca
                CriaColunaGridGeral(GradeCadastro(n), controle, False, "Plano" & (n + 1), DevExpress.Utils.FormatType.None, False, True, "", False)
                CriaColunaGridGeral(GradeVinculado(n), GradeVinculado(n).GridControl, True, "Plano" & (n + 1), DevExpress.Utils.FormatType.None, False, True, "", False)
                CriaColunaGridGeral(GradeNaoVinculado(n), GradeNaoVinculado(n).GridControl, True, "Plano" & (n + 1), DevExpress.Utils.FormatType.None, False, True, "", False)
            Next
            SelecionaSetor()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_financeiro_config_dre_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Voltar()
        If e.KeyCode = Keys.F5 Then VisualizarDre()
    End Sub

    ' The line focused on the list: its plans linked, not linked and of the register, from the first level.
    Sub SelecionaSetor()
        Try
            setorSelecionadoDre = Convert.ToString(grdViewCategorias.GetFocusedRowCellValue("Descrição"))
            lblSetorSelecionado.Caption = setorSelecionadoDre
            For n As Integer = 1 To 3
                GradeCadastro(n).GridControl.DataSource = Nothing
                GradeVinculado(n).GridControl.DataSource = Nothing
                GradeNaoVinculado(n).GridControl.DataSource = Nothing
            Next
            CarregaPlanoCadastro(PlanoContaSelecao.PLANO1, False)
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO1)
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO1)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' The register's plans of the level under the rows focused above; marcar ticks them as the level above was ticked.
    Sub CarregaPlanoCadastro(ByVal nivel As PlanoContaSelecao, ByVal marcar As Boolean)
        Try
            dreConfig.IdLojaCadastro = Idloja
            dreConfig.SetorSelecionado = setorSelecionadoDre
            Dim acima As String() = PlanosAcima(nivel, AddressOf GradeCadastro)
            planoConta.IdLojaCadastro = Idloja
            planoConta.SetorFinanceiro = dreConfig.SetorFinanceiroSelecionado()
            planoConta.PlanoContaSelecao = nivel
            planoConta.Plano1 = If(acima.Length > 0, acima(0), "") : planoConta.Plano2 = If(acima.Length > 1, acima(1), "") : planoConta.Plano3 = If(acima.Length > 2, acima(2), "")
            If Not marcar Then planoConta.ValorCheck = "0"
            GradeCadastro(nivel).GridControl.DataSource = planoConta.CarregaPlanoContaComCheck()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaPlanoContaVinculadosDre(ByVal nivel As PlanoContaSelecao)
        Try
            dreConfig.IdLojaCadastro = Idloja
            dreConfig.SetorSelecionado = setorSelecionadoDre
            GradeVinculado(nivel).GridControl.DataSource = dreConfig.CarregaPlanos(nivel + 1, True, PlanosAcima(nivel, AddressOf GradeVinculado))
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaPlanoContaNaoVinculados(ByVal nivel As PlanoContaSelecao)
        Try
            dreConfig.IdLojaCadastro = Idloja
            dreConfig.SetorSelecionado = setorSelecionadoDre
            GradeNaoVinculado(nivel).GridControl.DataSource = dreConfig.CarregaPlanos(nivel + 1, False, PlanosAcima(nivel, AddressOf GradeNaoVinculado))
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' Links the plan focused on the register's grid of the level (with the levels above it) to the line.
    Sub GravaDadosDre(ByVal nivel As PlanoContaSelecao)
        Try
            If setorSelecionadoDre = "" OrElse Not cls_financeiro_config_dre.SetoresConfiguraveis.Contains(setorSelecionadoDre) Then
                MsgBox("Selecione uma linha da DRE que receba planos de conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim planos As String() = PlanosAcima(nivel + 1, AddressOf GradeCadastro).Concat({"", "", "", ""}).Take(4).ToArray
            dreConfig.IdLojaCadastro = Idloja
            dreConfig.SetorSelecionado = setorSelecionadoDre
            dreConfig.GravaPlano(planos(0), planos(1), planos(2), planos(3))
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO1)
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO1)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub ExcluirPlanoVinculado(ByVal nivel As PlanoContaSelecao)
        Try
            If GradeVinculado(nivel).RowCount <= 0 Then Exit Sub
            If MsgBox("Você confirma a exclusão deste plano da DRE?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            dreConfig.IdLojaCadastro = Idloja
            dreConfig.SetorSelecionado = setorSelecionadoDre
            dreConfig.ExcluiPlano(PlanosAcima(nivel + 1, AddressOf GradeVinculado))
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO1)
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO1)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub VisualizarDre()
        frm_financeiro_dre.ShowDialog()
    End Sub

    Sub Voltar()
        Me.Close()
    End Sub
End Class
