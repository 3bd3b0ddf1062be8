' Keeps commission groups per store, where one group is saved as one row per sector, all rows
' sharing the same descricao_grupo. Callers set IdLoja and Grupo before calling; ListagemGrupos
' filters by IdLoja only. Deletion is logical: rows get excluido=1, and every query here skips
' them. Writes also stamp the operator code, name and time, taken from values outside the class.
Imports System.Data.OleDb

Public Class cls_cadastro_setor_comissao
    Private utilitarios As New cls_utilitarios
    Private _idLoja As Integer
    Private _grupo As String

    Public Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(valor As String)
            _grupo = valor
        End Set
    End Property
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(valor As Integer)
            _idLoja = valor
        End Set
    End Property
    Public Sub Grava(dtLancamento As DataTable)
        Try
            Dim dt As New DataTable

            ' Grupo keeps the normalized value afterwards, so the duplicate check, the inserts and
            ' any later Excluir use the same text, e.g. ' bar ' and 'BAR' count as one name.
            _grupo = UCase(Trim(RemoveAcentos(_grupo)))

            dt = utilitarios.RealizaConexaoBd("select id from gw_cadastro_setor_comissao where excluido=0 and idloja='" & _idLoja & "' and descricao_grupo='" & TextoSql(_grupo) & "'")

            ' A name already used by an active group of this store stops the save before any row
            ' is inserted.
            If dt.Rows.Count > 0 Then
                Throw New Exception("Já existe um grupo cadastrado com este nome,operação cancelada!")
            End If

            ' Each row of dtLancamento needs Setor, Comissão and Garçom columns, and Garçom is
            ' stored as 1 only when it equals 'SIM'. Each row is a separate insert, so a failure
            ' midway keeps the earlier rows.
            For i = 0 To dtLancamento.Rows.Count - 1
                utilitarios.RealizaConexaoBd("insert into gw_cadastro_setor_comissao (idloja,codigo_operador,nome_operador,datahora,descricao_grupo,descricao_setor,comissao,garcom) values ('" & _idLoja & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(_grupo) & "','" & TextoSql(Convert.ToString(dtLancamento.Rows(i).Item("Setor"))) & "','" & FormataMoedaMysql(dtLancamento.Rows(i).Item("Comissão")) & "','" & IIf(dtLancamento.Rows(i).Item("Garçom") = "SIM", 1, 0) & "')")
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub Excluir()
        Try
            utilitarios.RealizaConexaoBd("update gw_cadastro_setor_comissao set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLoja & "' and descricao_grupo='" & TextoSql(_grupo) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Function ListagemGrupos() As DataTable
        Try
            ' Grouping by descricao_grupo gives one row per group name, so it works as a list of
            ' groups.
            Return utilitarios.RealizaConexaoBd("select * from gw_cadastro_setor_comissao where excluido=0 and idloja='" & _idLoja & "' group by descricao_grupo order by descricao_grupo asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function ListagemSetoresGrupo() As DataTable
        Try
            ' garcom_texto turns the stored 1/0 back into 'SIM'/'NÃO', the same text Grava reads
            ' from the Garçom column.
            Return utilitarios.RealizaConexaoBd("select id,idloja,codigo_operador,nome_operador,datahora,excluido,descricao_grupo,descricao_setor,comissao,garcom,if(garcom=1,'SIM','NÃO') as garcom_texto from gw_cadastro_setor_comissao where excluido=0 and idloja='" & _idLoja & "' and descricao_grupo='" & TextoSql(_grupo) & "' order by id asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Doubles backslashes and single quotes for use inside a quoted SQL literal, e.g. O'B\ becomes
    ''' O''B\\, and turns Nothing into an empty string.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
