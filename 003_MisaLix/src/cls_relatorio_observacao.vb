Imports MySql.Data.MySqlClient

Public Class cls_relatorio_observacao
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

    Function CarregaObservacao() As DataTable
        Dim Dt_Obs As DataTable 'Declaração de uma varíavel Datatable 
        Dim ObjDt_Obs As DataTable 'Declaração de uma varíavel Datatable 
        Dim i As Integer 'Declaração de uma variável inteira para realizar laço
        Try
            ObjDt_Obs = New DataTable
            Dt_Obs = New DataTable


            Dt_Obs.Columns.Add("obs", GetType(System.String))
            Dt_Obs.Columns.Add("nome_operador", GetType(System.String))
            Dt_Obs.Columns.Add("datahora", GetType(System.String))


            ObjDt_Obs = RealizaConecaoMysqlDataTable("SELECT obs, nome_operador, datahora FROM gw_cadobs WHERE excluido = '" & OpcaoFiltro & "' and " & LojaPesquisa & " order by obs asc") 'Consulta SQL

            If ObjDt_Obs.Rows.Count > 0 Then 'Inicio da condição se a tabela de observações tiver registro dentro dela
                With ObjDt_Obs 'Váriavel em que receberar os registros da tabela
                    For i = 0 To .Rows.Count - 1 'Inicio Lopp para percorrer toda a tabela
                        'Adiciona aos campos na grid
                        Dt_Obs.Rows.Add(.Rows(i)("obs"), .Rows(i)("nome_operador"), .Rows(i)("datahora"))
                    Next 'Fim do lopp
                End With 'Fim da váriavel que receberá os registros da tabela
            End If
            ObjDt_Obs = Nothing 'Limpa os registros da varíavel ObjDt_Obs
            Return Dt_Obs 'Retorna o Datatable
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function


End Class
