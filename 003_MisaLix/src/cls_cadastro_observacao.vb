''' <summary>
''' Keeps a store's observation register in the gw_cadobs table. Grava inserts or updates an
''' observation keyed by store, code and subgroup, the exclusion methods set excluido to 1 and
''' RetornaObservacaoExcluido sets it back to 0, so rows are flagged rather than removed. Every
''' write also stamps datahora and the opening operator's code and name. The load functions run a
''' query through RealizaConecaoMysqlDataTable and copy the result into a fresh DataTable with fixed
''' column names and types for a grid. The properties must be filled before calling, since each
''' query reads them through their backing fields, and any exception is rethrown as an
''' ArgumentException carrying only the original message.
''' </summary>
Public Class cls_cadastro_observacao
#Region "Atributos"
    ''' <summary>
    ''' Store filter for reads, Grava's lookup and both exclusion methods; the insert and
    ''' RetornaObservacaoExcluido use mdllicenca.Idloja instead, so the two values can differ.
    ''' </summary>
    Public Property idLojaCadastro As Double
    Public Property descricaoSubGrupo As String
    Public Property codigoObservacao As String
    Public Property observacao As String
    ''' <summary>
    ''' Row id as text, used to target one row, unlike ExcluirObservacao which matches by code.
    ''' </summary>
    Public Property idObs As String
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Prepara um texto para ser usado entre aspas simples no SQL
    ''' </summary>
    Private Shared Function EscapaTexto(valor As String) As String
        ' Nothing is returned unchanged; the & concatenation in the callers then treats it as an
        ' empty string between the quotes.
        If valor Is Nothing Then Return valor
        ' Example: a'b\c becomes a''b\\c, which MySQL with its default backslash escaping reads
        ' back as a'b\c inside single quotes.
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Método que grava o cadastro da observação
    ''' </summary>
    Public Sub Grava()
        Try
            Dim Dt As New DataTable

            ' Codes that are not numeric, including an empty one, write nothing and raise no
            ' error.
            If IsNumeric(_codigoObservacao) = True Then
                ' Verificando se já existe o código informado.
                Dt = RealizaConecaoMysqlDataTable("SELECT id,codigo, obs FROM gw_cadobs WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' and codigo = '" & EscapaTexto(_codigoObservacao) & "' and subgrupo = '" & EscapaTexto(_descricaoSubGrupo) & "' ORDER BY codigo desc limit 0,1")                ' Verifica se já existe a observação
                ' A match means the code already exists in this subgroup, so its text is
                ' overwritten instead of adding a second row.
                If Dt.Rows.Count > 0 Then
                    ' update
                    RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "', obs = '" & EscapaTexto(_observacao) & "' where id = '" & EscapaTexto(CStr(Dt.Rows(0)("id"))) & "'")
                Else
                    ' insert
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_cadobs (idLoja, numero_caixa, datahora, codigo, obs, subgrupo, codigo_operador, nome_operador) VALUES ('" & EscapaTexto(CStr(mdllicenca.Idloja)) & "', '" & EscapaTexto(CStr(mdllicenca.NumeroCaixa)) & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaTexto(_codigoObservacao) & "', '" & EscapaTexto(_observacao) & "', '" & EscapaTexto(_descricaoSubGrupo) & "', '" & EscapaTexto(CodigoUsuarioAbertura) & "', '" & EscapaTexto(NomeUsuarioAbertura) & "')")
                End If
            End If
        Catch erro As Exception
            ' Only the message survives; the original exception type and stack trace are lost to
            ' callers.
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Método que exclui a observação
    ''' </summary>
    Public Sub ExcluirObservacao()
        Try
            ' Flags every live row with this code in the store across all subgroups, since
            ' subgroup is not part of the WHERE clause.
            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "', excluido = 1 where codigo = '" & EscapaTexto(_codigoObservacao) & "' and idloja='" & _idLojaCadastro & "' and excluido=0")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Método que exclui a observação
    ''' </summary>
    Public Sub ExcluirObservacaoSubGrupo()
        Try
            ' Targets a single row by idObs; the excluido=0 condition makes a repeated call change
            ' nothing.
            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "', excluido = 1 where id = '" & EscapaTexto(_idObs) & "' and idloja='" & _idLojaCadastro & "' and excluido=0")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Método que retorar a observação excluida
    ''' </summary>
    Public Sub RetornaObservacaoExcluido()
        Try
            ' Restores by id only among rows already flagged excluido = 1; VerificaVoltarExcluido
            ' is the check for a live row with the same code and subgroup.
            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET excluido = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaTexto(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaTexto(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND idloja = '" & EscapaTexto(CStr(mdllicenca.Idloja)) & "' AND id = '" & EscapaTexto(_idObs) & "'")
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Função que carrega as observações do sub grupo
    ''' </summary>
    Public Function CarregaObservacaoSubGrupo() As DataTable
        Try
            Dim Dt, Tabela As New DataTable
            ' Criando as colunas do grid
            Tabela.Columns.Add("ID", GetType(Double))
            Tabela.Columns.Add("Descrição", GetType(String))

            ' Only live rows of this store and subgroup; with no ORDER BY the order is whatever
            ' MySQL returns.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, obs FROM gw_cadobs WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND subgrupo = '" & EscapaTexto(_descricaoSubGrupo) & "'")

            If Dt.Rows.Count > 0 Then
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ' Rows.Add takes values by position, so id then obs must match the column
                    ' order created above.
                    Tabela.Rows.Add(Dt.Rows(i)("id"), Dt.Rows(i)("obs"))
                Next
            End If

            Dt = Nothing
            Return Tabela
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Função que carrega as observações
    ''' </summary>
    Public Function CarregaObservacao() As DataTable
        Try
            Dim Dt, Tabela As New DataTable
            ' Criando as colunas do grid
            Tabela.Columns.Add("Código", GetType(Double))
            Tabela.Columns.Add("Descrição", GetType(String))

            ' Group By obs collapses rows with the same text from different subgroups into one
            ' grid line; which code appears for such a group is left to MySQL.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, obs,codigo FROM gw_cadobs WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' Group By obs order by codigo asc")

            If Dt.Rows.Count > 0 Then
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ' Código is typed Double, so a code that cannot convert makes Rows.Add throw,
                    ' which reaches the caller as an ArgumentException.
                    Tabela.Rows.Add(Dt.Rows(i)("codigo"), Dt.Rows(i)("obs"))
                Next
            End If

            Dt = Nothing
            Return Tabela
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Função que carrega os sub grupos
    ''' </summary>
    Public Function CarregaSubGrupo() As DataTable
        Try
            Dim Dt, Tabela As New DataTable
            ' Criando as colunas do grid
            Tabela.Columns.Add("Check")
            Tabela.Columns.Add("ID", GetType(Double))
            Tabela.Columns.Add("Descrição", GetType(String))

            ' Subgroups come from gw_grupo, grouped so each subgroup name appears once.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' group by subgrupo")

            If Dt.Rows.Count > 0 Then
                For i As Integer = 0 To Dt.Rows.Count - 1
                    Tabela.Rows.Add("0", Dt.Rows(i)("id"), Dt.Rows(i)("subgrupo"))
                Next
            End If

            Dt = Nothing
            Return Tabela
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Método que carrega o histórico de exclusão
    ''' </summary>
    Public Function CarregaHistorico() As DataTable
        Try
            Dim Dt, Tabela As New DataTable
            ' Criando as colunas do grid
            Tabela.Columns.Add("ID", GetType(Double))
            Tabela.Columns.Add("Código", GetType(Double))
            Tabela.Columns.Add("SubGrupo", GetType(String))
            Tabela.Columns.Add("Descrição", GetType(String))
            Tabela.Columns.Add("Data Atualização", GetType(Date))
            Tabela.Columns.Add("Operador", GetType(String))

            ' Newest exclusions first; these ids are what RetornaObservacaoExcluido takes through
            ' idObs.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, codigo, subgrupo, obs, datahora, nome_operador FROM gw_cadobs WHERE excluido = 1 and idloja = '" & _idLojaCadastro & "' Order By datahora Desc")

            If Dt.Rows.Count > 0 Then
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ' datahora is formatted to a general-date string and then stored in a Date
                    ' column, so the table parses it back; a null datahora makes CDate throw.
                    Tabela.Rows.Add(Dt.Rows(i)("id"), Dt.Rows(i)("codigo"), Dt.Rows(i)("subgrupo"), Dt.Rows(i)("obs"), FormatDateTime(CDate(Dt.Rows(i)("datahora")), DateFormat.GeneralDate), Dt.Rows(i)("nome_operador"))
                Next
            End If

            Dt = Nothing
            Return Tabela
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function

    ''' <summary>
    ''' Função que verifica se a observação digitado pode voltar ao sistema.
    ''' </summary>
    Public Function VerificaVoltarExcluido() As Boolean
        Try
            Dim Dt As New DataTable
            ' Looks for a live row with the same store, code and subgroup as the observation to
            ' bring back.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, codigo, subgrupo, obs, datahora, nome_operador FROM gw_cadobs WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND codigo = '" & EscapaTexto(_codigoObservacao) & "' AND subgrupo = '" & EscapaTexto(_descricaoSubGrupo) & "'")
            If Dt.Rows.Count > 0 Then
                ' A conflict is signalled by exception; with code 12 the message reads Código: 12
                ' já esta sendo usado, and the catch below rewraps it with the same text.
                Throw New ArgumentException("Código: " & _codigoObservacao & " já esta sendo usado.")
            End If
        Catch erro As Exception
            Throw New ArgumentException(erro.Message)
        End Try
    End Function
#End Region

End Class
