' Checks whether the consultation grid has at least one row whose Check cell holds "1", returning
' as soon as the first such row is found.
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Math
Imports MisaLix.GwFuncoesBasicas


Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function VerificaProdutosSelecionados() As Boolean
        Try

            For i = 0 To grdViewConsultaPadrao.RowCount - 1
                ' Any other value in Check counts as unmarked.
                If grdViewConsultaPadrao.GetRowCellValue(i, "Check") = "1" Then 'marcado
                    Return True
                End If
            Next

            ' Also reached when the grid has no rows.
            Return False

        Catch exc As Exception
            ' After logging, the function ends without a Return, so the caller gets the Boolean
            ' default, False.
            GravaErroGeral(Err.Number, Err.Description, exc)
        End Try
    End Function

End Class
