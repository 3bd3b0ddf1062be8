''' <summary>
''' Report of the store's product groups and subgroups (gw_grupo), grouped by group, with the order and
''' the days each one sells.
''' </summary>
Public Class frm_relarotio_grupoSubgrupo

    Private Sub CarregaGrupos()
        grdControlGrupoSubgrupo.DataSource = ConsultaMysqlParametros("select grupo as Grupo,subgrupo as SubGrupo,ordem as Ordem,concat_ws(' ',if(dom=1,'Dom',null),if(seg=1,'Seg',null),if(ter=1,'Ter',null)," &
                                                                     "if(qua=1,'Qua',null),if(qui=1,'Qui',null),if(sex=1,'Sex',null),if(sab=1,'Sab',null)) as Dias from gw_grupo where excluido=0 and idloja=@p0 order by grupo,ordem,subgrupo", Idloja)
        grdViewGrupoSubgrupo.Columns("Grupo").GroupIndex = 0
        grdViewGrupoSubgrupo.ExpandAllGroups()
        grdViewGrupoSubgrupo.BestFitColumns()
    End Sub

    Private Sub Imprimir()
        If grdViewGrupoSubgrupo.RowCount > 0 Then FormataImpressaoRelatorio(grdControlGrupoSubgrupo, "Relatório Grupo e SubGrupo")
    End Sub

    Private Sub frm_relarotio_grupoSubgrupo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CarregaGrupos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub frm_relarotio_grupoSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F6 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
