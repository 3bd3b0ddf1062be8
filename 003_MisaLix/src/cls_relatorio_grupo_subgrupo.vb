Imports MySql.Data.MySqlClient
''' <summary>
''' Gives a report screen a status combo and a grid source of group/subgroup rows. CarregaCombo
''' clears a ComboBox, offers two status choices and preselects the first. Before
''' CarregaListaGrupoSubGrupo is called, OpcaoFiltro and LojaPesquisa must be set, because both go
''' straight into its query text. The function copies the result into a table with fixed columns,
''' and any error is rethrown as an ArgumentException that carries only the message.
''' </summary>
Public Class cls_relatorio_grupo_subgrupo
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


    Function CarregaListaGrupoSubGrupo() As DataTable
        Dim objDt, Dt As DataTable
        Dim i As Integer
        Try
            objDt = New DataTable
            Dt = New DataTable

            Dt.Columns.Add("id", GetType(System.Double))
            Dt.Columns.Add("grupo", GetType(String))
            Dt.Columns.Add("subgrupo", GetType(String))
            Dt.Columns.Add("nome_operador", GetType(String))
            Dt.Columns.Add("datahora", GetType(String))

            ' _OpcaoFiltro and _LojaPesquisa are the hidden backing fields of the auto-properties.
            ' OpcaoFiltro is placed unquoted, and LojaPesquisa must be a complete SQL condition,
            ' because it follows AND.
            objDt = RealizaConecaoMysqlDataTable("SELECT id, grupo, subgrupo, nome_operador, datahora FROM gw_grupo WHERE excluido = " & _OpcaoFiltro & " AND " & _LojaPesquisa & " ORDER BY ID ASC")

            If objDt.Rows.Count > 0 Then
                With objDt
                    For i = 0 To .Rows.Count - 1
                        ' Columns are read by name, so their order in the SELECT does not matter.
                        ' Each id is converted to Double by the typed "id" column.
                        Dt.Rows.Add(.Rows(i)("id"), .Rows(i)("grupo"), .Rows(i)("subgrupo"), .Rows(i)("nome_operador"), .Rows(i)("datahora"))
                    Next
                End With
            End If
            objDt = Nothing
            Return Dt
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

End Class
