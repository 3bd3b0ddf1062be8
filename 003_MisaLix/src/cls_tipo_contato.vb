' Manages contact-type rows in gw_tipo_telefone for one store, reading the four properties as
' input state for each call. Rows are never deleted: Excluir sets excluido to 1 and
' VoltarTipoContatoExcluido sets it back to 0. CarregaTipoContato lists rows with excluido 0 and
' CarregaHistoricoTipoContato lists rows with excluido 1, both into display tables. Text
' properties pass through EscaparSql before being concatenated into SQL. Each public method turns
' any exception into an ArgumentException that keeps only the message.
Imports MySql.Data.MySqlClient
Imports GwDllEstoque.ClsComandosMysqlClass

Public Class cls_tipo_contato

    Private _IdLojaCadastro As String
    Private _CodigoTipoContato As String    
    Private _DescricaoTipoContato As String
    ''' <summary>
    ''' Gravar uses this value in the insert and again to find the inserted row, so set it before
    ''' saving a new record.
    ''' </summary>
    Private _NumeroCaixa As Double

    Public Property IdLojaCadastro As String
        Get
            Return _IdLojaCadastro
        End Get
        Set(ByVal Value As String)
            _IdLojaCadastro = Value
        End Set
    End Property

    Property CodigoTipoContato() As String
        Get
            Return _CodigoTipoContato
        End Get
        Set(ByVal Value As String)
            _CodigoTipoContato = Value
        End Set
    End Property    

    Property DescricaoTipoContato() As String
        Get
            Return _DescricaoTipoContato
        End Get
        Set(ByVal Value As String)
            _DescricaoTipoContato = Value
        End Set
    End Property

    Public Property NumeroCaixa() As Double
        Get
            Return _NumeroCaixa
        End Get
        Set(ByVal Value As Double)
            _NumeroCaixa = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so an unset property yields the literal ''
    ''' in the query.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Valor)
    End Function

    ''' <summary>
    ''' Matches by id only, with no store filter, and only clears the flag set by Excluir.
    ''' </summary>
    Public Sub VoltarTipoContatoExcluido()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_tipo_telefone SET excluido = 0 WHERE id = '" & EscaparSql(_CodigoTipoContato) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub Excluir()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_tipo_telefone SET excluido = 1 WHERE id = '" & EscaparSql(_CodigoTipoContato) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raises an error when an active type in the same store already has this description.
    ''' IsNumeric returns False for an empty or unset code, so the check runs for new records. For
    ''' an existing numeric code it is skipped entirely.
    ''' </summary>
    Public Sub VerificaDisponibilidadeTipoContato()
        Try
            Dim _Tabela = New DataTable

            'Aqui verifico se o tipo já existe
            If Not IsNumeric(_CodigoTipoContato) Then

                ' Only rows with excluido = 0 count, so a description found only in the deleted
                ' history can be reused.
                _Tabela = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato FROM gw_tipo_telefone WHERE excluido = 0 AND idloja = '" & EscaparSql(_IdLojaCadastro) & "' AND tipo_contato = '" & EscaparSql(_DescricaoTipoContato) & "'")

                If _Tabela.Rows.Count > 0 Then
                    _Tabela = Nothing
                    ' The catch below rethrows this as an ArgumentException with the same text,
                    ' which is the message the caller sees.
                    Throw New Exception("Já existe um tipo de contato com essa descrição.")
                End If

                _Tabela = Nothing

            End If

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Always returns a new table with four captioned columns. When the store has no active rows,
    ''' that table is empty.
    ''' </summary>
    Public Function CarregaTipoContato() As DataTable
        Try
            Dim _Tabela = New DataTable
            Dim _TabelaRetorno = New DataTable

            _TabelaRetorno.Columns.Add("id", GetType(Double))
            _TabelaRetorno.Columns.Add("Descrição Tipo", GetType(String))
            _TabelaRetorno.Columns.Add("Data Atualização", GetType(DateTime))
            _TabelaRetorno.Columns.Add("Operador", GetType(String))

            _Tabela = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, datahora, nome_operador FROM gw_tipo_telefone WHERE excluido = 0 AND idloja = '" & EscaparSql(_IdLojaCadastro) & "'")

            If _Tabela.Rows.Count > 0 Then
                For i As Integer = 0 To _Tabela.Rows.Count - 1
                    ' FormatDateTime turns datahora into a general-date string, which the DateTime
                    ' column then has to convert back when the row is added.
                    _TabelaRetorno.Rows.Add(_Tabela.Rows(i).Item("id"),
                                            _Tabela.Rows(i).Item("tipo_contato"),
                                            FormatDateTime(_Tabela.Rows(i).Item("datahora"), DateFormat.GeneralDate),
                                            _Tabela.Rows(i).Item("nome_operador"))
                Next
            End If

            _Tabela = Nothing

            CarregaTipoContato = _TabelaRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Has the same shape as CarregaTipoContato but returns the rows that Excluir flagged.
    ''' </summary>
    Public Function CarregaHistoricoTipoContato() As DataTable
        Try
            Dim _Tabela = New DataTable
            Dim _TabelaRetorno = New DataTable

            _TabelaRetorno.Columns.Add("id", GetType(Double))
            _TabelaRetorno.Columns.Add("Descrição Tipo", GetType(String))
            _TabelaRetorno.Columns.Add("Data Atualização", GetType(DateTime))
            _TabelaRetorno.Columns.Add("Operador", GetType(String))

            _Tabela = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, datahora, nome_operador FROM gw_tipo_telefone WHERE excluido = 1 AND idloja = '" & EscaparSql(_IdLojaCadastro) & "'")

            If _Tabela.Rows.Count > 0 Then
                For i As Integer = 0 To _Tabela.Rows.Count - 1
                    _TabelaRetorno.Rows.Add(_Tabela.Rows(i).Item("id"),
                                            _Tabela.Rows(i).Item("tipo_contato"),
                                            FormatDateTime(_Tabela.Rows(i).Item("datahora"), DateFormat.GeneralDate),
                                            _Tabela.Rows(i).Item("nome_operador"))
                Next
            End If

            _Tabela = Nothing

            CarregaHistoricoTipoContato = _TabelaRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the saved record's id, or an empty string when a newly inserted row cannot be read
    ''' back.
    ''' </summary>
    Public Function Gravar() As String
        Try
            Dim _Tabela = New DataTable

            ' In VB, Nothing = "" is True, so an unset code is also treated as new. The insert
            ' stores only the store and NumeroCaixa. The follow-up select keeps the highest active
            ' id for that pair: with ids 10, 14 and the new 15, it takes 15.
            If _CodigoTipoContato = "" Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_tipo_telefone (idLoja, numero_caixa) VALUES ('" & EscaparSql(_IdLojaCadastro) & "', '" & _NumeroCaixa & "')")
                _Tabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_tipo_telefone WHERE excluido = 0 AND idloja = '" & EscaparSql(_IdLojaCadastro) & "' and numero_caixa = '" & _NumeroCaixa & "' ORDER BY id desc limit 0,1")
                If _Tabela.Rows.Count > 0 Then
                    _CodigoTipoContato = _Tabela.Rows(0).Item("id")
                Else
                    ' This path shows a message box and returns "" instead of throwing, so callers
                    ' must check for an empty result.
                    MsgBox("Não foi possível encontrar o id do tipo de contato dado na função de gravação do tipo de contato!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If

            ' Runs for both new and existing records. The description is uppercased, passed
            ' through RemoveAcentos and trimmed before escaping. The timestamp and operator fields
            ' are refreshed on every save.
            RealizaConecaoMysqlDataTable( _
                "UPDATE gw_tipo_telefone " & _
                "SET tipo_contato = '" & EscaparSql(Trim(RemoveAcentos(UCase(_DescricaoTipoContato)))) & "', " & _
                "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                "codigo_operador = '" & EscaparSql(CodigoUsuarioAbertura) & "', " & _
                "nome_operador = '" & EscaparSql(NomeUsuarioAbertura) & "' WHERE id = '" & EscaparSql(_CodigoTipoContato) & "'" _
            )

            ' Assigns the return value through the function name, case-insensitively. For a new
            ' record this is the id read back above.
            gravar = _CodigoTipoContato

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try
    End Function

End Class
