Imports MySql.Data.MySqlClient
''' <summary>
''' Gives a report screen a status combo and a typed table of print sectors, built the same way as
''' the other report classes here. OpcaoFiltro and LojaPesquisa must be set first: the first is the
''' unquoted value for excluido, and the second must be a whole SQL condition.
''' </summary>
Public Class cls_relatorio_setoresimpressao
    Public Property idlojaCadastro As String
    Public Property OpcaoFiltro As String
    Public Property LojaPesquisa As String


    Sub CarregaCombo(ByVal Combo As ComboBox)
        Try
            Combo.Items.Clear()
            Combo.Items.Add("ATIVO")
            Combo.Items.Add("EXCLUÍDO")
            Combo.Text = "ATIVO"
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    Function CarregaListaSetorImpressao() As DataTable
        Dim objDt, Dt As DataTable
        Dim i As Integer
        Try
            objDt = New DataTable
            Dt = New DataTable
            Dt.Columns.Add("id", GetType(System.Double))
            Dt.Columns.Add("descricao", GetType(System.String))
            Dt.Columns.Add("nome_operador", GetType(System.String))
            Dt.Columns.Add("datahora", GetType(System.String))
            ' The SELECT lists datahora before nome_operador, but the copy below reads by column
            ' name, so the output keeps its own column order.
            objDt = RealizaConecaoMysqlDataTable("SELECT id, descricao, datahora, nome_operador FROM gw_setoresimpressao WHERE excluido = " & _OpcaoFiltro & " AND " & _LojaPesquisa & " ORDER BY ID ASC")
            If objDt.Rows.Count > 0 Then
                With objDt
                    For i = 0 To .Rows.Count - 1
                        Dt.Rows.Add(.Rows(i)("id"), .Rows(i)("descricao"), .Rows(i)("nome_operador"), .Rows(i)("datahora"))
                    Next
                End With
            End If
            objDt = Nothing
            Return Dt
        Catch ex As Exception
            ' Only the message survives the rethrow, so the original exception type and stack
            ' trace are lost to callers.
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

End Class
