' Manages contact sectors in gw_contatos_setores, with the lists scoped to both a store and a
' register number. idSetoresContatos is the key shared by all the methods, and Gravar fills it in
' when it creates a row. VerificaDisponivelSetor rejects a sector name already used by another
' live row of the store. Gravar inserts a placeholder row and then completes it with an UPDATE.
' Deletion is never physical: VoltarExcluida clears the excluido flag and restamps the row.
Imports MySql.Data.MySqlClient

Public Class cls_setores_contatos
    Property idLojaCadastro As String
    Property NumeroCaixaCadastro As Double
    Property idSetoresContatos As String
    Property setorContato As String

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so every concatenated literal is a
    ''' string.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' One query covers both new and edited records. With an empty id, the condition id &lt;&gt; ''
    ''' matches every row, so only the name decides the result.
    ''' </summary>
    Sub VerificaDisponivelSetor()
        Try
            '''' VERIFICA CASO ESTA FAZENDO ALTERAÇÃO
            Dim tb_existe As New DataTable

            ' The sector name is compared exactly as given, with no uppercasing or trimming
            ' applied.
            tb_existe = RealizaConecaoMysqlDataTable("SELECT id, setor_empresa FROM gw_contatos_setores WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND setor_empresa = '" & EscapaSql(_setorContato) & "' AND id <> '" & EscapaSql(_idSetoresContatos) & "'")
            If tb_existe.Rows.Count > 0 Then
                Throw New ArgumentException("Já Existe um setor com essa descrição. Operação Cancelada.")
            End If
            tb_existe = Nothing

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Returns live sectors for this store and register number only. The same store with a
    ''' different register number yields separate lists.
    ''' </summary>
    Function CarregaListaSetoresContatos() As DataTable
        Try
            Dim tb_lista As New DataTable
            Dim tb_resultado As New DataTable
            tb_resultado.Columns.Add("id", GetType(Double))
            tb_resultado.Columns.Add("Setor", GetType(String))
            tb_resultado.Columns.Add("Data Atualização", GetType(Date))
            tb_resultado.Columns.Add("Operador", GetType(String))

            ' The Double register number is concatenated as text. For example, a value of 3 is
            ' sent as '3'.
            tb_lista = RealizaConecaoMysqlDataTable("SELECT id, setor_empresa, datahora, nome_operador FROM gw_contatos_setores WHERE excluido = 0 and idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_caixa = '" & _NumeroCaixaCadastro & "'")
            If tb_lista.Rows.Count > 0 Then
                For contagem = 0 To tb_lista.Rows.Count - 1
                    tb_resultado.Rows.Add(tb_lista.Rows(contagem).Item("id"), tb_lista.Rows(contagem).Item("setor_empresa"), FormatDateTime(tb_lista.Rows(contagem).Item("datahora"), DateFormat.GeneralDate), tb_lista.Rows(contagem).Item("nome_operador"))
                Next
            End If
            tb_lista = Nothing
            Return tb_resultado
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same shape and filters as the active list, but it selects rows flagged excluido = 1.
    ''' </summary>
    Function CarregaListaHistorico() As DataTable
        Try
            Dim tb_lista As New DataTable
            Dim tb_resultado As New DataTable
            tb_resultado.Columns.Add("id", GetType(Double))
            tb_resultado.Columns.Add("Setor", GetType(String))
            tb_resultado.Columns.Add("Data Atualização", GetType(Date))
            tb_resultado.Columns.Add("Operador", GetType(String))

            tb_lista = RealizaConecaoMysqlDataTable("SELECT id, setor_empresa, datahora, nome_operador FROM gw_contatos_setores WHERE excluido = 1 and idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_caixa = '" & _NumeroCaixaCadastro & "'")
            If tb_lista.Rows.Count > 0 Then
                For contagem = 0 To tb_lista.Rows.Count - 1
                    tb_resultado.Rows.Add(tb_lista.Rows(contagem).Item("id"), tb_lista.Rows(contagem).Item("setor_empresa"), FormatDateTime(tb_lista.Rows(contagem).Item("datahora"), DateFormat.GeneralDate), tb_lista.Rows(contagem).Item("nome_operador"))
                Next
            End If
            tb_lista = Nothing
            Return tb_resultado
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' No value is returned, so callers receive the default False. Success or failure is signalled
    ''' only by whether the method throws.
    ''' </summary>
    Function VoltarExcluida() As Boolean
        Try

            ' Restores the row and stamps the time and operator. The store is taken from
            ' mdllicenca.Idloja, not from idLojaCadastro.
            RealizaConecaoMysqlDataTable("UPDATE gw_contatos_setores SET excluido = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND idloja = '" & mdllicenca.Idloja & "' AND id = '" & EscapaSql(_idSetoresContatos) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Changes no rows and simply returns True.
    ''' </summary>
    Function Excluir() As Boolean
        Try

            ''''não faz a exclusão Física do Banco.

            Return True

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the sector id. An empty string means the inserted row could not be found again.
    ''' </summary>
    Function Gravar() As String
        Try
            Dim tb_grava As New DataTable
            ' A non-numeric id marks a new record, which is first inserted with only the store,
            ' register number and time.
            If Not IsNumeric(_idSetoresContatos) Then
                ''''adiciona no Banco de Dados, cadastro Novo.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_contatos_setores (idLoja, numero_caixa, datahora) VALUES ('" & EscapaSql(_idLojaCadastro) & "', '" & _NumeroCaixaCadastro & "','" & ObterDataHoraPadraoMysql() & "')")
                ' Takes the highest id for this store and register number as the row just
                ' inserted.
                tb_grava = RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_setores WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_caixa = '" & _NumeroCaixaCadastro & "' ORDER BY id desc limit 0,1")

                If tb_grava.Rows.Count > 0 Then
                    ' Stores the found id so that the UPDATE below targets the new row.
                    _idSetoresContatos = tb_grava.Rows(0).Item("id")

                Else
                    MsgBox("Não foi possível encontrar o id do Fornecedor de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If
            ''''realiza a alteração no Banco de Dados
            RealizaConecaoMysqlDataTable("UPDATE gw_contatos_setores SET setor_empresa = '" & EscapaSql(_setorContato) & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', datahora = '" & ObterDataHoraPadraoMysql() & "' WHERE id = '" & EscapaSql(_idSetoresContatos) & "'")

            Return _idSetoresContatos

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
End Class
