' Keeps departments per store in gw_financeiro_departamento. GravaDepartamento finds or creates
' the row for _departamento and then updates it, ExcluirRegistro marks a row excluded, and
' CarregaInformacoesDepartamento lists the store's active departments. _idLojaCadastro limits
' every query except the closing UPDATE in GravaDepartamento, which matches on the id alone, while
' _idRegistro picks the row to change.
Imports MySql.Data.MySqlClient

Public Class cls_financeiro_departamento

    Private _idLojaCadastro As Double
    Private _departamento As String
    ''' <summary>
    ''' Zero or negative means the department is not yet saved; GravaDepartamento then fills it in.
    ''' </summary>
    Private _idRegistro As Double


    Public Property IdRegistro As Double
        Get
            Return _idRegistro
        End Get
        Set(value As Double)
            _idRegistro = value
        End Set
    End Property

    Public Property Departamento As String
        Get
            Return _departamento
        End Get
        Set(value As String)
            _departamento = value
        End Set
    End Property

    Public Property IdLojaCadastro As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Private Shared Function TextoSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Soft delete that also records the operator and the time; it changes the row only when the id
    ''' and the store both match and the row is still active.
    ''' </summary>
    Public Sub ExcluirRegistro()
        Try

            RealizaConecaoMysqlDataTable("update gw_financeiro_departamento set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and id='" & _idRegistro & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rejects empty text, and Nothing too, since it equals "" in VB. With no id, it reuses an
    ''' active row of the same store and name if one exists, so saving the same name twice gives one
    ''' row; otherwise it inserts and then selects again to get the new id. The closing UPDATE
    ''' writes the company names, operator, timestamp and name for that id.
    ''' </summary>
    Public Sub GravaDepartamento()
        Dim objDataTable As DataTable

        Try

            If _departamento = "" Then
                Throw New Exception("Descrição inválida!")
            End If

            objDataTable = New DataTable

            If _idRegistro <= 0 Then

                objDataTable = RealizaConecaoMysqlDataTable("select id from gw_financeiro_departamento where excluido=0 and idloja='" & _idLojaCadastro & "' and departamento='" & TextoSql(_departamento) & "'")
                If objDataTable.Rows.Count > 0 Then
                    _idRegistro = objDataTable.Rows(0).Item("id")
                Else

                    RealizaConecaoMysqlDataTable("insert into gw_financeiro_departamento (idloja,departamento) values ('" & _idLojaCadastro & "','" & TextoSql(_departamento) & "')")

                    objDataTable = RealizaConecaoMysqlDataTable("select id from gw_financeiro_departamento where excluido=0 and idloja='" & _idLojaCadastro & "' and departamento='" & TextoSql(_departamento) & "'")
                    If objDataTable.Rows.Count > 0 Then
                        _idRegistro = objDataTable.Rows(0).Item("id")
                    Else
                        Throw New Exception("Erro ao obter o departamento,operação cancelada!")
                    End If
                End If
            End If

            RealizaConecaoMysqlDataTable("update gw_financeiro_departamento set fantasia='" & TextoSql(NomeFantasia) & "',razao='" & TextoSql(RazaoSocial) & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',departamento='" & TextoSql(_departamento) & "' where id='" & _idRegistro & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaInformacoesDepartamento() As DataTable
        Dim objDataTable As DataTable

        Try

            ' Returns every column, for the current store only, sorted by department name.
            objDataTable = RealizaConecaoMysqlDataTable("select * from gw_financeiro_departamento where excluido=0 and idloja='" & _idLojaCadastro & "' order by departamento asc")

            Return objDataTable

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
