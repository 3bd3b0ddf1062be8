''' <summary>
''' Fills the grcperfil grid, when the form loads, with the name and date of each non-deleted
''' profile of the current store, sorted by name. The grid gets two read-only columns, and rows from
''' the shared MySQL reader are copied into a DataTable that the grid binds to. Any exception is
''' passed to GravaErroGeral instead of being raised.
''' </summary>
Public Class frm_relatorio_perfil

    Private Sub frm_relatorio_perfil_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CarregaDadosPerfil()

    End Sub

    Private Sub CarregaDadosPerfil()
        Try
            Dim clm As DevExpress.XtraGrid.Columns.GridColumn
            Dim arraytime As ArrayList
            Dim dt As DataTable
            Dim gridView As DevExpress.XtraGrid.Views.Base.ColumnView
            gridView = grcperfil.MainView
            ' Clearing first lets a repeated load rebuild the two columns without duplicating
            ' them.
            gridView.Columns.Clear()
            clm = gridView.Columns.AddField("Perfil")
            clm.VisibleIndex = gdvperfil.Columns.Count
            clm.DisplayFormat.FormatType.ToString()
            clm.OptionsColumn.AllowEdit = False
            clm.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

            clm = gridView.Columns.AddField("Data")
            clm.VisibleIndex = gdvperfil.Columns.Count
            clm.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            clm.OptionsColumn.AllowEdit = False
            dt = New DataTable
            arraytime = New ArrayList
            dt.Columns.Add("Perfil")
            dt.Columns.Add("Data")
            ' Idloja is escaped before being concatenated into the query, and excluido=0 keeps
            ' deleted profiles out.
            Sql = "select * from gw_perfil where excluido=0 and idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Idloja) & "' order by perfil asc"
            grcperfil.BeginUpdate()
            RealizaConecaoMysql(Sql)
            ' With no matching rows the grid's DataSource is never set, so it keeps whatever it
            ' showed before.
            If RsTabela.HasRows = True Then
                Do While RsTabela.Read
                    ' The DataTable column names Perfil and Data match the grid fields added
                    ' above, which is how the values reach the grid cells.
                    dt.Rows.Add(RsTabela.Item("perfil"), _
                                   RsTabela.Item("datahora"))
                    grcperfil.DataSource = dt
                Loop
            End If
            grcperfil.EndUpdate()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub grcperfil_Click(sender As System.Object, e As System.EventArgs) Handles grcperfil.Click

    End Sub
End Class
