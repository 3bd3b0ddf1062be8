' Keeps the gw_orcamento_banco rows that mark which banks the current operator has selected for a
' store, and builds a checklist of banks from them. Callers set IdLojaCadastro, plus IdBanco and
' GravaBanco for writes, before calling. GravaExcluiBanco soft-deletes the live row for that bank
' and, when GravaBanco is True, inserts a fresh one filled from the cls_cadastro_bancos lookup.
' CarregaListagemBanco flags each listed bank by looking for such rows, and CarregaBancoRelatorio
' returns them. Every query is limited to the operator in CodigoUsuarioAbertura.
Imports System.Data
Imports MySql.Data.MySqlClient
Public Class cls_orcamento_banco

    ''' <summary>
    ''' Shared by GravaExcluiBanco and CarregaListagemBanco; each call overwrites its IdLojaCadastro
    ''' before using it.
    ''' </summary>
    Dim banco As New cls_cadastro_bancos
    Dim _idLojaCadastro As Integer
    Dim _idBanco As Integer
    Dim _gravaBanco As Boolean

    Public Property GravaBanco() As Boolean
        Get
            Return _gravaBanco
        End Get
        Set(ByVal value As Boolean)
            _gravaBanco = value
        End Set
    End Property

    Public Property IdBanco() As Integer
        Get
            Return _idBanco
        End Get
        Set(ByVal value As Integer)
            _idBanco = value
        End Set
    End Property


    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, and the result is escaped for use
    ''' inside the single-quoted SQL literals below.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Public Sub GravaExcluiBanco()

        Try

            ' Runs whatever GravaBanco is, so False deselects the bank and True replaces its row
            ' rather than adding a second live one.
            RealizaConecaoMysqlDataTable("update gw_orcamento_banco set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "' and id_banco='" & _idBanco & "'")

            If _gravaBanco = True Then

                banco.IdLojaCadastro = _idLojaCadastro
                banco.CodigoBancoInterno = _idBanco

                ' A failed lookup throws after the update above, which is not undone here, so the
                ' bank ends up deselected.
                If banco.ConsultaBanco = False Then
                    Throw New Exception("Não foi possível selecionar o banco,operação cancelada!")
                End If

                ' Agency and account details are copied now, so later edits to the bank record do
                ' not change this row.
                RealizaConecaoMysqlDataTable("insert into gw_orcamento_banco (idloja,numero_caixa,codigo_operador,nome_operador,datahora,id_banco,agencia,agencia_dig,conta,conta_dig,nome_banco) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & _idBanco & "','" & EscapaSql(banco.Agencia) & "','" & EscapaSql(banco.DigitoAgencia) & "','" & EscapaSql(banco.Conta) & "','" & EscapaSql(banco.DigitoConta) & "','" & EscapaSql(banco.NomeInstituicao) & "')")


            End If


        Catch ex As Exception
            ' Rethrowing with only the message drops the original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Function CarregaBancoRelatorio() As DataTable

        Try

            Return RealizaConecaoMysqlDataTable("select * from gw_orcamento_banco where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "'")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    Public Function CarregaListagemBanco() As DataTable


        Try


            Dim q As New DataTable
            Dim c As New DataTable
            Dim dtCheck As New DataTable

            dtCheck.Columns.Add("gw_check", GetType(String))
            ' The code arrives as a string in the Add calls below and the DataTable converts it to
            ' Double.
            dtCheck.Columns.Add("id", GetType(Double))
            dtCheck.Columns.Add("Instituição", GetType(String))

            banco.IdLojaCadastro = _idLojaCadastro
            q = banco.CarregaListegamBancoOrcamento

            ' One query per listed bank, so three banks mean three selects.
            For i As Integer = 0 To q.Rows.Count - 1

                c = RealizaConecaoMysqlDataTable("select * from gw_orcamento_banco where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "' and id_banco='" & EscapaSql(q.Rows(i).Item("Código")) & "'")

                ' Any live row, even a duplicate, gives "1"; otherwise "0".
                If c.Rows.Count > 0 Then
                    dtCheck.Rows.Add("1", q.Rows(i).Item("Código").ToString, q.Rows(i).Item("Nome").ToString)
                Else
                    dtCheck.Rows.Add("0", q.Rows(i).Item("Código").ToString, q.Rows(i).Item("Nome").ToString)
                End If

            Next

            Return dtCheck

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

End Class
