' Shows the current store's bank accounts that are not marked deleted in a read-only grid, and
' lets the user pick one with a double-click or Enter. On load, the grid columns are built first
' and then filled from gw_banco filtered by Idloja. A pick stores the row's id and institution in
' two fields, and CarregaBanco copies them into the form named by the shared FormSelecionaBanco
' value before closing. Escape or the back button close the form without a pick, and every method
' hands any exception to GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports MySql.Data.MySqlClient

Public Class frm_seleciona_banco
    ''' <summary>
    ''' Set by the grid handlers just before CarregaBanco reads them, so they always hold the most
    ''' recent pick.
    ''' </summary>
    Private idBanco As Double
    Private Banco As String

    Private Sub frm_seleciona_banco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub fm_seleciona_banco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call CriaEstrutuagrdBanco()
            Call CarregaInformacoesgrdBanco()
            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub brtnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles brtnVoltar.ItemClick
        Try
            Call Voltar()
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlBanco_DoubleClick(sender As Object, e As EventArgs) Handles grdControlBanco.DoubleClick
        Try
            ' RowCount guards an empty grid, and the Nothing check covers a focused row that has
            ' no DataRow behind it, such as the auto filter row this grid shows.
            If grdViewBanco.RowCount > 0 Then
                Dim row As DataRow = grdViewBanco.GetFocusedDataRow()
                If IsNothing(row) = False Then
                    ' The table column is "id", but DataTable column lookup falls back to a
                    ' case-insensitive match, so "ID" finds it.
                    idBanco = CDbl(row.Item("ID").ToString())
                    Banco = row.Item("Instituição").ToString()
                    Call CarregaBanco()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlBanco_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlBanco.KeyUp
        Try
            ' Enter gives the same pick as a double-click, so keyboard users need not use the
            ' mouse.
            If e.KeyCode = Keys.Enter Then
                If grdViewBanco.RowCount > 0 Then
                    Dim row As DataRow = grdViewBanco.GetFocusedDataRow()
                    If IsNothing(row) = False Then
                        idBanco = CDbl(row.Item("ID").ToString())
                        Banco = row.Item("Instituição").ToString()
                        Call CarregaBanco()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Voltar()
        Try
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CriaEstrutuagrdBanco()
        Try

            Dim view As ColumnView = grdControlBanco.MainView
            ' Clearing first means the grid shows only the columns defined here, bound by field
            ' name to the table built in CarregaInformacoesgrdBanco.
            view.Columns.Clear()

            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            column = view.Columns.AddField("id")
            ' Using the current column count as VisibleIndex places each column after those
            ' already added, so the order below is the on-screen order.
            column.VisibleIndex = grdViewBanco.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' The id column stays in the view so handlers can read it, but it is hidden from the
            ' user.
            column.Visible = False

            column = view.Columns.AddField("Instituição")
            column.VisibleIndex = grdViewBanco.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True

            column = view.Columns.AddField("Agencia")
            column.VisibleIndex = grdViewBanco.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True

            column = view.Columns.AddField("Conta")
            column.VisibleIndex = grdViewBanco.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub


    Private Sub CarregaInformacoesgrdBanco()
        Try
            Dim dt As New DataTable()
            Dim dtBanco As New DataTable()
            dtBanco.Columns.Add("id", GetType(Double))
            dtBanco.Columns.Add("Instituição", GetType(String))
            dtBanco.Columns.Add("Agencia", GetType(String))
            dtBanco.Columns.Add("Conta", GetType(String))

            ' Idloja is escaped with MySqlHelper.EscapeString before it is placed inside the
            ' quoted SQL literal.
            dt = RealizaConecaoMysqlDataTable("SELECT id, nome_instituicao, agencia, conta FROM gw_banco WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(Idloja) & "'")
            ' Rows are copied into dtBanco so the query's nome_instituicao lands in the
            ' "Instituição" field the grid and handlers expect; with no rows the grid still gets
            ' an empty table with all four columns.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1 Step 1
                    dtBanco.Rows.Add(dt.Rows(i).Item("id"), dt.Rows(i).Item("nome_instituicao"), dt.Rows(i).Item("agencia"), dt.Rows(i).Item("conta"))
                Next
            End If
            grdControlBanco.DataSource = dtBanco
            grdViewBanco.OptionsView.ShowAutoFilterRow = True
            grdViewBanco.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CarregaBanco()
        Try
            'FORM_FORMA_RECEBIMENTO_PAGAMENTO
            Select Case FormSelecionaBanco
                ' Only this caller value writes anything back; for any other value the pick is
                ' dropped, but the form still closes.
                Case "FORM_FORMA_RECEBIMENTO_PAGAMENTO"
                    frm_cadastro_forma_recebimento_pagamento.txtIdBanco.Text = CStr(idBanco)
                    frm_cadastro_forma_recebimento_pagamento.txtBancoDeposito.Text = Banco
            End Select
            ' Closing after the writes returns the user to the calling form with its bank fields
            ' already filled.
            Call Voltar()
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
