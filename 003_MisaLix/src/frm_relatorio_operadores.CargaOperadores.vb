' Shows the current store's non-deleted operators from gw_usuarios in one of two grids: a card
' layout (GridControl1), filled when the form loads, and a list (GridControl2), refilled each time
' the list option is selected. CarregaOperadores builds the query, runs it through
' RealizaConecaoMysql, reads the shared RsTabela result and binds it to the grid chosen by its
' tipo argument. Visualizacao records which grid is showing, and the print button reads it to pick
' the grid to print. Escape or the close button closes the form.
Partial Public Class frm_relatorio_operadores
    Inherits System.Windows.Forms.Form

#Region "ROTINAS DE SUSTENTAÇÃO TELA"

    Private Sub VoltaTela()
        Me.Close()
    End Sub

#End Region

#Region "EVENTOS QUE SUSTENTAM A TELA"

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call VoltaTela()
    End Sub

    Private Sub NavBarControl1_Click(sender As System.Object, e As System.EventArgs) Handles NavBarControl1.Click

    End Sub


    Private Sub frm_relatorio_operadores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
    End Sub

    Private Sub frm_relatorio_operadores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call CarregaOperadores(1)
    End Sub

#End Region

#Region "ROTINAS INTERNAS"

    Private Sub CarregaOperadores(ByVal tipo As Integer)

        ' Appending "" turns a Nothing Idloja into an empty string before escaping, and the
        ' escaping keeps quote characters in the value from ending the SQL string literal.
        Sql = "select * from gw_usuarios where excluido=0 and idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Idloja & "") & "' order by id asc"

        Call RealizaConecaoMysql(Sql)

        ' With no rows the grid's DataSource is cleared, so it shows an empty list.
        If RsTabela.HasRows = True Then
            Dim tabelaOperadores As New DataTable
            ' Load reads every remaining row from the reader into the table.
            tabelaOperadores.Load(RsTabela)
            If tipo = 1 Then
                GridControl1.DataSource = tabelaOperadores
            Else
                GridControl2.DataSource = tabelaOperadores
            End If
        ElseIf tipo = 1 Then
            GridControl1.DataSource = Nothing
        Else
            GridControl2.DataSource = Nothing
        End If

        ' The reader is closed on both branches so the next query can reuse RsTabela.
        RsTabela.Close()

        LayoutView1.CardCaptionFormat = "Operador: {3} {4}"

    End Sub

#End Region

#Region "CONTROLE DE ROTINAS GRID/LISTA"


    Private Sub RadioExibiLista_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioExibiLista.CheckedChanged
        ' CheckedChanged also fires when the option is cleared; this exit keeps the list from
        ' reloading then.
        If Not RadioExibiLista.Checked Then Exit Sub
        Visualizacao = 2
        GridControl1.Visible = False
        GridControl2.Visible = True
        GridControl2.Dock = DockStyle.Fill
        CarregaOperadores(2)
        GridView1.ShowCustomization()
    End Sub

    Private Sub RadioExibiCartao_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioExibiCartao.CheckedChanged
        Visualizacao = 1
        GridControl2.Visible = False
        GridControl1.Visible = True
        GridControl1.Dock = DockStyle.Fill
    End Sub

    Private Sub BarLargeButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick

        ' A value of 1 prints the card grid; any other value prints the list grid.
        If Visualizacao = 1 Then
            FormataImpressaoRelatorio(GridControl1, "Relatório de Operadores", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
        Else
            FormataImpressaoRelatorio(GridControl2, "Relatório de Operadores", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
        End If
    End Sub

    Private Sub BarLargeButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        Call VoltaTela()
    End Sub

#End Region

End Class
