' Shows the frm_favorito dialog modally when BarButtonItem8 is clicked, unless ExisteVendaAberta
' is True.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views
Imports System.Drawing.Printing
Imports ACBrNFeNet
Imports ACBrNFeNet.Enumeradores
Imports ACBrNFeNet.Classes
Imports DevExpress.XtraEditors
Imports IcBoxClassLibrary
Imports ACBrNFeNet.Interfaces
Imports MySql.Data.MySqlClient

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ATALHOS"
    Private Sub Favorito()
        Try
            ' The check runs before ShowDialog, so the dialog stays closed while ExisteVendaAberta
            ' is True.
            If Me.ExisteVendaAberta = True Then Exit Sub
            frm_favorito.ShowDialog()
        Catch ex As Exception
            ' Exceptions from the check or the dialog are logged through GravaErroGeral instead of
            ' reaching the click handler.
            GravaErroGeral(Err.Number(), Err.Description(), ex)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Favorito()
    End Sub

#End Region

End Class
