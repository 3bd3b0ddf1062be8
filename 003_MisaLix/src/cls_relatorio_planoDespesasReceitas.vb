Imports MySql.Data.MySqlClient


Public Class cls_relatorio_planoDespesasReceitas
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

    Function CarregaPlanoDespesasReceita(ByVal plano As String) As DataTable
        Dim Dt_plano As DataTable 'Declaração de uma varíavel Datatable 
        Dim ObjDt_plano As DataTable 'Declaração de uma varíavel Datatable 
        Dim i As Integer 'Declaração de uma variável inteira para realizar laço
        Try
            ObjDt_plano = New DataTable
            Dt_plano = New DataTable


            Dt_plano.Columns.Add("plano1", GetType(System.String))
            Dt_plano.Columns.Add("plano2", GetType(System.String))
            Dt_plano.Columns.Add("plano3", GetType(System.String))
            Dt_plano.Columns.Add("plano4", GetType(System.String))
            Dt_plano.Columns.Add("nome_operador", GetType(System.String))
            Dt_plano.Columns.Add("datahora", GetType(System.DateTime))


            If plano = "Despesa" Then
                ObjDt_plano = RealizaConecaoMysqlDataTable("SELECT plano1, plano2, plano3, plano4, nome_operador, datahora FROM gw_planodespesa WHERE excluido = '" & OpcaoFiltro & "' AND " & LojaPesquisa & " ORDER BY id ASC")
            End If

            If plano = "Receita" Then
                ObjDt_plano = RealizaConecaoMysqlDataTable("SELECT plano1, plano2, plano3, plano4, nome_operador, datahora FROM gw_planoreceita WHERE excluido = '" & OpcaoFiltro & "' AND " & LojaPesquisa & " ORDER BY id ASC")
            End If

            If ObjDt_plano.Rows.Count > 0 Then 'Inicio da condição se a tabela plano tiver registro dentro dela
                With ObjDt_plano 'Váriavel em que receberar os registros da tabela
                    For i = 0 To .Rows.Count - 1 'Inicio Lopp para percorrer toda a tabela
                        'Adiciona aos campos na grid
                        Dt_plano.Rows.Add(.Rows(i)("plano1"), .Rows(i)("plano2"), .Rows(i)("plano3"), .Rows(i)("plano4"), .Rows(i)("nome_operador"), .Rows(i)("datahora"))
                    Next 'Fim do lopp
                End With 'Fim da váriavel que receberá os registros da tabela
            End If
            ObjDt_plano = Nothing 'Limpa os registros da varíavel ObjDt_plano
            Return Dt_plano 'Retorna o Datatable
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function
End Class
