''' <summary>
''' Shown when a query finds a table marked as crashed or a broken primary key: repairs every table
''' of the database, one by one, and closes so the query can be tried again.
''' </summary>
Public Class frm_repador

    Private Sub frm_repador_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            My.Application.DoEvents()
            Dim Tabelas As DataTable = RealizaConsultaMysqlParametros("show tables")
            prgbarra.Properties.Maximum = Tabelas.Rows.Count
            For i As Integer = 0 To Tabelas.Rows.Count - 1
                lbltabela.Text = Tabelas.Rows(i)(0).ToString
                My.Application.DoEvents()
                RealizaConsultaMysqlParametros("repair table `" & Replace(Tabelas.Rows(i)(0).ToString, "`", "``") & "`")
                prgbarra.EditValue = i + 1
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
        Me.Close()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.Close()
    End Sub
End Class
