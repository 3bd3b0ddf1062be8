' Resets the goods request form to a blank new-request state by clearing entry fields and the
' three grids, reloading pending and completed requests, then returning to the request tab with
' focus on the stock description.
Imports System.Data.Common
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports Guardiao.frmPrincipal
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Novo()

#Region "Tratamento de Erro"

        Try

            '    'LIMPA AS INFORMAÇÕES DE INCLUSAO E ALTERACAO
            LimpaCampos()

            LimpaCamposProduto()

            txtDescricaoEstoque.Enabled = True

            ' Grids are unbound before the reload calls below.
            grdControlProdutosSolicitacao.DataSource = Nothing

            grdControlSolicitacoesPendentes.DataSource = Nothing

            grdControlProdutosSolicitacaoPendente.DataSource = Nothing

            CarregaInformacoesSolicitacoesPendentes()

            CarregaListaSolicitacoesRealizadas()

            tabControlSolicitacao.SelectedTabPage = aba_Solicitacao

            txtDescricaoEstoque.Select()

        Catch ex As Exception
            ' Errors are logged, not rethrown, so a failure can leave the form partly cleared.
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

#End Region

    End Sub

End Class
