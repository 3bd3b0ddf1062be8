' Lets the user pick a client from gw_clientes and hands the choice back through shared variables.
' The search value is the txttelefone text on frm_vendas_recebimento, matched against telefone or
' numero_matricula depending on ModoSelecaoPendura. Load sets up the grid columns and then fills
' the grid. Enter, double-click, F5 or BarButtonItem1 store the focused client's id and full name
' and close the form. Escape or BarButtonItem2 close it without storing anything.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Data
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Public Class frm_pendura_selecao

    ''' <summary>
    ''' Shared exit path for selection, Escape and the close button; it sets Enabled back to True
    ''' before closing the form.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub frm_pendura_selecao_KeyDown(sender As System.Object,
                                 e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled, F5 and Escape are ignored, so no selection or close can
        ' start from the keyboard.
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            SelecionaClienteLista()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    Private Sub frm_pendura_selecao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True

            ' The three columns are created on the client grid before CarregaListaCliente binds
            ' data; Id gets a numeric format while Nome and Sobrenome use custom formatting.
            CriaColunaGridGeral(grdViewCliente, grdControlCliente, True, "Id", FormatType.Numeric, False, True, "", False, False, True, False, "", False, False, 12.0F, True, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "Nome", FormatType.Custom, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCliente, grdControlCliente, False, "Sobrenome", FormatType.Custom, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", SummaryItemType.Sum)


            CarregaListaCliente()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaListaCliente()
        Try
            Dim sql As String = ""
            Dim listapar As New DataTable
            Dim tabela As New DataTable

            ' The bound table keeps only the id and the two name parts, which
            ' SelecionaClienteLista later reads by these column names.
            listapar.Columns.Add("id", GetType(Double))
            listapar.Columns.Add("Nome", GetType(String))
            listapar.Columns.Add("Sobrenome", GetType(String))

            ' Any mode other than TELEFONE matches on numero_matricula; both filter out excluido
            ' and desativado clients, and the typed value is escaped before going into the quoted
            ' literal.
            If ModoSelecaoPendura = "TELEFONE" Then
                sql = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido " &
                      "from gw_clientes " &
                      "where excluido=0 and desativado=0 and telefone='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txttelefone.Text) & "'"
            Else
                sql = "select id,nome,sobrenome,saldo,valor_maximo,saldo_liquido " &
                      "from gw_clientes " &
                      "where excluido=0 and desativado=0 and numero_matricula='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txttelefone.Text) & "'"
            End If

            tabela = RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
            ' With no matching rows the grid is still bound to the empty three-column table, so
            ' RowCount stays 0 and selection does nothing.
            If tabela.Rows.Count > 0 Then
                For i As Integer = 0 To tabela.Rows.Count - 1
                    listapar.Rows.Add(tabela.Rows(i).Item("id"), tabela.Rows(i).Item("nome"), tabela.Rows(i).Item("sobrenome"))
                Next
            End If

            grdControlCliente.DataSource = listapar
            grdViewCliente.BestFitColumns()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without selecting, so the shared client variables keep whatever they held before.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, _
                                    e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub grdControlCliente_Click(sender As System.Object, e As System.EventArgs) Handles grdControlCliente.Click

    End Sub

    Private Sub SelecionaClienteLista()
        Try
            ' Example: focused row id 7, Nome X, Sobrenome Y gives the code "7" and the name "X
            ' Y", then the form closes.
            If grdViewCliente.RowCount > 0 Then


                Dim row As DataRow = Nothing
                row = grdViewCliente.GetFocusedDataRow
                ' Without a focused data row nothing is written and the form stays open.
                If Not IsNothing(row) Then
                    CodigoClienteRecebimentoPenduraCortesia = row.Item("id").ToString
                    NomeClienteRecebimentoPenduraCortesia = row.Item("Nome").ToString & " " & row.Item("Sobrenome").ToString
                    VoltaTela()

                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub


    ''' <summary>
    ''' Double-click, Enter on the grid, F5 and BarButtonItem1 all go through this same selection
    ''' routine.
    ''' </summary>
    Private Sub grdControlCliente_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdControlCliente.DoubleClick
        SelecionaClienteLista()
    End Sub

    Private Sub grdControlCliente_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaClienteLista()
        End If
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object,
                                    e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        SelecionaClienteLista()
    End Sub

End Class
