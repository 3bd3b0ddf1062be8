Imports MySql.Data.MySqlClient

Public Class cls_relatorio_servicoAtendimento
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

    Function CarregaUnidadeVenda() As DataTable
        Dim Dt As DataTable 'Declaração de uma varíavel Datatable 
        Dim ObjDt As DataTable 'Declaração de uma varíavel Datatable 
        Dim i As Integer 'Declaração de uma variável inteira para realizar laço
        Try

            ObjDt = New DataTable
            Dt = New DataTable


            Dt.Columns.Add("unidade", GetType(System.String))
            Dt.Columns.Add("tipo_qtd", GetType(System.String))
            Dt.Columns.Add("descricao", GetType(System.String))
            Dt.Columns.Add("nome_operador", GetType(System.String))
            Dt.Columns.Add("datahora", GetType(System.String))


            ObjDt = RealizaConecaoMysqlDataTable("select id, unidade, descricao, tipo_qtd, nome_operador, datahora from gw_estoque_unidade where excluido = '" & OpcaoFiltro & "' and " & LojaPesquisa & " order by unidade asc") 'Consulta SQL

            If ObjDt.Rows.Count > 0 Then 'Inicio da condição se a tabela de unidades tiver registro dentro dela
                With ObjDt 'Váriavel em que receberar os registros da tabela
                    For i = 0 To .Rows.Count - 1 'Inicio Lopp para percorrer toda a tabela
                        'Adiciona aos campos na grid
                        Dt.Rows.Add(.Rows(i)("unidade"), .Rows(i)("tipo_qtd"), .Rows(i)("descricao"), .Rows(i)("nome_operador"), .Rows(i)("datahora"))
                    Next 'Fim do lopp
                End With 'Fim da váriavel que receberá os registros da tabela
            End If
            ObjDt = Nothing 'Limpa os registros da varíavel ObjDt
            Return Dt 'Retorna o Datatable
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function
End Class
