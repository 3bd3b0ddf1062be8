''' <summary>
''' Escolha de um grupo/subgrupo (gw_grupo) para a tela que a abriu (FormularioSolicitadoPadrao): duplo clique ou
''' Enter na linha leva o grupo e o subgrupo aos campos dela e fecha.
''' </summary>
Public Class frm_selecao_grupo_subgrupo
    Inherits frm_cadastro_simples

    Public Sub New()
        Text = "Seleção de Grupo e SubGrupo" : Name = "frm_selecao_grupo_subgrupo"
        btnNovo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        btnGravar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        btnExcluir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select grupo as `Grupo`,subgrupo as `SubGrupo` from gw_grupo where excluido=0 and idloja=@p0 order by grupo,subgrupo", Idloja)
    End Function

    Public Sub Seleciona()
        Dim linha As DataRow = grdViewLista.GetFocusedDataRow()
        If IsNothing(linha) Then Exit Sub
        Dim grupo As String = linha("Grupo").ToString, subGrupo As String = linha("SubGrupo").ToString
        Select Case FormularioSolicitadoPadrao
            Case "CADASTRO PRODUTO"
                frm_cadastro_produto_venda.txtGrupo.Text = grupo
                frm_cadastro_produto_venda.txtSubGrupo.Text = subGrupo
            Case "CADASTRO PRODUTO MONTAGEM"
                frm_cadastro_produto_venda.cmbMontagemSubGrupo.Text = subGrupo
            Case "CADASTRO PRODUTO COMBO PRINCIPAL"
                frm_cadastro_produto_venda.cmbComboSubGrupoPrincipal.Text = subGrupo
            Case "CADASTRO PRODUTO COMBO OPCIONAL"
                frm_cadastro_produto_venda.cmbComboSubGrupoOpcional.Text = subGrupo
            Case "COMPRAS ENTRADA DE NOTA FISCAL"
                frm_compras_entrada_nota.txtGrupo.Text = grupo
                frm_compras_entrada_nota.txtSubGrupo.Text = subGrupo
            Case "COMPRAS ENTRADA DE NOTA FISCAL ACERTO"
                frm_compras_gestor.Ultilitarios.GrupoProduto = grupo
                frm_compras_gestor.Ultilitarios.SubGrupoProduto = subGrupo
        End Select
        Close()
    End Sub

    Private Sub grdControlLista_DoubleClick(sender As Object, e As EventArgs) Handles grdControlLista.DoubleClick
        Seleciona()
    End Sub

    Private Sub grdControlLista_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLista.KeyDown
        If e.KeyCode = Keys.Enter Then Seleciona()
    End Sub
End Class
