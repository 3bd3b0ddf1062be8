' Manages activity-branch records in gw_ramo_atividade, one row per branch, using the excluido
' flag as a soft delete. The properties hold the state shared by every method, and
' codigoRamoAtividade decides whether a record is new or existing. VerificaExiste rejects a
' description already used by another live row of the licensed store. Gravar inserts a placeholder
' row and then fills it with an UPDATE. Gravar does not call VerificaExiste itself, so the
' duplicate check happens only if the caller runs it first.
Imports MySql.Data.MySqlClient

Public Class cls_ramo_atividade
    Property idLojaCadastro As String
    Property codigoRamoAtividade As String
    Property descricaoRamoAtividade As String
    Property NumeroCaixaCadastro As Double

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so the concatenated SQL literals never
    ''' receive Nothing.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Returns normally when the description is free and throws when it is taken. The message is
    ''' carried inside an ArgumentException by the outer Catch.
    ''' </summary>
    Sub VerificaExiste()
        Try
            Dim tb_existe As New DataTable
            ''''VERIFICA SE JA EXISTE CASO SEJA TIPO DE CADASTRO NOVO.
            If Not IsNumeric(_codigoRamoAtividade) Then

                ' A non-numeric code, including an empty one, is treated as a new record, so any
                ' live row with the same description counts as a clash.
                tb_existe = RealizaConecaoMysqlDataTable("SELECT id, ramo FROM gw_ramo_atividade WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND ramo = '" & EscapaSql(_descricaoRamoAtividade) & "'")
                If tb_existe.Rows.Count > 0 Then
                    Throw New Exception("Já existe um ramo de atividade com essa descrição.")
                End If
                tb_existe = Nothing
            Else
                '''' VERIFICA CASO ESTA FAZENDO ALTERAÇÃO
                tb_existe = RealizaConecaoMysqlDataTable("SELECT id, ramo FROM gw_ramo_atividade WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND id <> '" & EscapaSql(_codigoRamoAtividade) & "' AND ramo = '" & EscapaSql(_descricaoRamoAtividade) & "'")
                If tb_existe.Rows.Count > 0 Then
                    Throw New Exception("Já existe um ramo de atividade com essa descrição.")
                End If
                tb_existe = Nothing
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Sub Excluir()
        Try
            ''''realiza a exclusão do Banco
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET excluido = 1 WHERE excluido = 0 AND id = '" & EscapaSql(_codigoRamoAtividade) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub
    Sub VoltarExcluido()
        Try
            ' Reverses Excluir for the same id. It only matches rows currently flagged as deleted.
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET excluido = 0 WHERE excluido = 1 AND id = '" & EscapaSql(_codigoRamoAtividade) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the record id on success and an empty string on any failure. Errors are logged
    ''' through GravaErroGeral instead of being thrown, so callers must check for the empty string.
    ''' </summary>
    Function Gravar() As String
        Try
            Dim tb_auxiliar As New DataTable
            ''''VERIFICA CASO ESTA FAZENDO UM NOVO CADASTRO.
            If _codigoRamoAtividade = "" Then
                ' Creates a blank row carrying only the store and register number. Its remaining
                ' columns are filled by the UPDATE below.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_ramo_atividade (idLoja, numero_caixa) VALUES ('" & EscapaSql(_idLojaCadastro) & "', '" & _NumeroCaixaCadastro & "')")
                ' Reads back the newest id for this store and register number. For example, if ids
                ' 7 and 12 match, 12 is taken as the row just inserted.
                tb_auxiliar = RealizaConecaoMysqlDataTable("SELECT id FROM gw_ramo_atividade WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_caixa = '" & _NumeroCaixaCadastro & "' ORDER BY id desc limit 0,1")
                If tb_auxiliar.Rows.Count > 0 Then
                    ' The id value is converted implicitly to String and kept, so the UPDATE and
                    ' the return value both use it.
                    _codigoRamoAtividade = tb_auxiliar.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do tipo de contato dado na função de gravação do tipo de contato!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If

            ' The description is stored uppercased, with accents removed and trimmed, together
            ' with the current time and operator. This same statement serves both new and edited
            ' records.
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET ramo = '" & EscapaSql(Trim(RemoveAcentos(UCase(_descricaoRamoAtividade)))) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' WHERE id = '" & EscapaSql(_codigoRamoAtividade) & "'")

            Return _codigoRamoAtividade
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""

        End Try


    End Function


    ''' <summary>
    ''' Lists every non-deleted row of the table without filtering by store. When nothing matches,
    ''' it returns the four-column table with no rows.
    ''' </summary>
    Function CarregaInformacoesRamoAtividade() As DataTable
        Try
            Dim tb_listagem As New DataTable
            Dim tb_resultado As New DataTable
            tb_resultado.Columns.Add("id", GetType(Double))
            tb_resultado.Columns.Add("Descrição Ramo", GetType(String))
            tb_resultado.Columns.Add("Data Atualização", GetType(Date))
            tb_resultado.Columns.Add("Operador", GetType(String))

            tb_listagem = RealizaConecaoMysqlDataTable("SELECT id, ramo, datahora, nome_operador FROM gw_ramo_atividade WHERE excluido = 0")

            If tb_listagem.Rows.Count > 0 Then
                For contagem = 0 To tb_listagem.Rows.Count - 1
                    ' FormatDateTime produces a string, which the Date column converts back when
                    ' the row is added.
                    tb_resultado.Rows.Add(tb_listagem.Rows(contagem).Item("id"), tb_listagem.Rows(contagem).Item("ramo"), FormatDateTime(tb_listagem.Rows(contagem).Item("datahora"), DateFormat.GeneralDate), tb_listagem.Rows(contagem).Item("nome_operador"))
                Next
            End If
            tb_listagem = Nothing
            Return tb_resultado
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirrors the active list but selects rows with excluido = 1.
    ''' </summary>
    Function CarregaInformacoesHistorico() As DataTable
        Try
            Dim tb_listagem As New DataTable
            Dim tb_resultado As New DataTable
            tb_resultado.Columns.Add("id", GetType(Double))
            tb_resultado.Columns.Add("Descrição Ramo", GetType(String))
            tb_resultado.Columns.Add("Data Atualização", GetType(Date))
            tb_resultado.Columns.Add("Operador", GetType(String))


            tb_listagem = RealizaConecaoMysqlDataTable("SELECT id, ramo, datahora, nome_operador FROM gw_ramo_atividade WHERE excluido = 1")

            If tb_listagem.Rows.Count > 0 Then
                For contagem = 0 To tb_listagem.Rows.Count - 1
                    tb_resultado.Rows.Add(tb_listagem.Rows(contagem).Item("id"), tb_listagem.Rows(contagem).Item("ramo"), FormatDateTime(tb_listagem.Rows(contagem).Item("datahora"), DateFormat.GeneralDate), tb_listagem.Rows(contagem).Item("nome_operador"))
                Next
            End If

            tb_listagem = Nothing
            Return tb_resultado
        Catch ex As Exception

        End Try

    End Function

End Class
