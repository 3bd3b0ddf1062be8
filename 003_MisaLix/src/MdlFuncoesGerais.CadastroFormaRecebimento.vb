' Saves, soft-deletes and restores payment methods and label templates in MySQL, building each SQL
' statement as text and running it through RealizaConecaoMysqlDataTable. Both save functions work
' the same way: a non-numeric id first inserts a placeholder row holding only the store and
' register, reads back the newest matching id, and then one shared UPDATE fills every column. The
' SQL draws on the module-level values Idloja, NumeroCaixa, CodigoUsuarioAbertura and
' NomeUsuarioAbertura, so these must be set before any call. Exceptions are logged with
' GravaErroGeral and turned into a return value instead of being rethrown.
Imports System.Data.SqlClient
Imports System.Math
Imports MySql.Data.MySqlClient
Imports DevExpress
Imports System.Net.Mail
Imports System.Security.Cryptography


Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Every free-text value goes through here before it is placed between single quotes in the
    ''' SQL. Nothing becomes an empty string, so a missing value writes '' instead of failing. Any
    ''' other value is escaped by MySqlHelper.EscapeString, so quotes inside the text stay part of
    ''' the literal.
    ''' </summary>
    Private Function EscapaTextoSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Saves a payment method. A numeric vId updates that row; anything else creates one. Returns
    ''' the row id, or "" if an exception was logged or the new row's id was not found.
    ''' </summary>
    Public Function CadastraFormaRecebimento(vId As String, vDescricao As String, vTipo As String, vDias As Integer, vDesconto As Double, vPortal As Boolean, vPlano1 As String, vPlano2 As String, vPlano3 As String, vPlano4 As String, vBanco As String, vIdbanco As Double, vPlano1desconto As String, vPlano2desconto As String, vPlano3desconto As String, vPlano4desconto As String, vObservacao As String, vPagamentoonline As Boolean, vTipoDesconto As String, vGravarecf As Boolean, vCodigoIntegracao As String, vVisualizarpdv As Boolean, vDiasemanda As String, vIdcarteira As Integer, vCarteiranome As String, naoVisualizarPdv As Boolean, naoVisualizarOrcamento As Boolean) As String

        Try
            Dim result As New DataTable

            ' A numeric vId means an existing row and skips straight to the UPDATE. Anything else,
            ' such as "" or "NOVO", means a new row. For example, vId = "" inserts a placeholder.
            ' If that placeholder gets id 57, vId becomes "57", the UPDATE targets id '57', and
            ' the function returns "57".
            If Not IsNumeric(vId) Then

                ' The placeholder carries only the store and register. This is what lets the
                ' SELECT below find it again before the UPDATE sets the other columns.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_formas_recebimento (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")

                ' The new row is found by taking the highest non-deleted id for this store and
                ' register. The insert itself does not return its id, so this read-back is the
                ' only link between the two statements.
                result = RealizaConecaoMysqlDataTable("SELECT id FROM gw_formas_recebimento WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")

                If result.Rows.Count > 0 Then
                    ' The id read from the DataTable is implicitly converted to String here. From
                    ' this point the new-row path and the existing-row path share the same UPDATE.
                    vId = result.Rows(0).Item("id")
                Else
                    ' This shows a blocking message box and returns "". Callers therefore see the
                    ' same empty result here as after a logged exception.
                    MsgBox("Não foi possível encontrar o id do bancao de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If

            ' All fields are rewritten on every save, whether the row is new or existing. The
            ' UPDATE is keyed on id alone. Text fields are upper-cased, passed through
            ' RemoveAcentos and trimmed, and escaping comes last so it acts on the exact text
            ' written. Most flags become '0' or '1' through IIf. The last two flags are
            ' concatenated directly as Booleans, so the SQL receives the words True or False,
            ' which MySQL reads as 1 or 0. Each save also stamps the operator code, operator name
            ' and the time from ObterDataHoraPadraoMysql.
            RealizaConecaoMysqlDataTable("" &
                                         "UPDATE gw_formas_recebimento SET " &
                                         " descricao = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vDescricao)))) & "', " &
                                         "tipo = '" & EscapaTextoSql(vTipo) & "', " &
                                         "dias = '" & vDias & "', " &
                                         "desconto = '" & FormataMoedaMysql(vDesconto) & "', " &
                                         "portal = '" & IIf(vPortal = False, 0, 1) & "', " &
                                         "plano1 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano1)))) & "', " &
                                         "plano2 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano2)))) & "', " &
                                         "plano3 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano3)))) & "', " &
                                         "plano4 = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano4)))) & "', " &
                                         "banco = '" & EscapaTextoSql(vBanco) & "', " &
                                         "idbanco = '" & vIdbanco & "', " &
                                         "plano1desconto = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano1desconto)))) & "', " &
                                         "plano2desconto = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano2desconto)))) & "', " &
                                         "plano3desconto = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano3desconto)))) & "', " &
                                         "plano4desconto = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vPlano4desconto)))) & "', " &
                                         "observacao = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vObservacao)))) & "', " &
                                         "pagamento_oline = '" & IIf(vPagamentoonline = False, 0, 1) & "', " &
                                         "tipo_desconto = '" & EscapaTextoSql(vTipoDesconto) & "', " &
                                         "gravar_ecf = '" & IIf(vGravarecf = False, 0, 1) & "', " &
                                         "codigo_integracao = '" & EscapaTextoSql(vCodigoIntegracao) & "', " &
                                         "visualizar_pdv = '" & IIf(vVisualizarpdv = False, 0, 1) & "', " &
                                         "dia_semanda = '" & EscapaTextoSql(vDiasemanda) & "', " &
                                         "carteira_id = '" & vIdcarteira & "', " &
                                         "carteira_nome = '" & EscapaTextoSql(vCarteiranome) & "', " &
                                         "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "', " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "'," &
                                         "nao_visualizar_pdv=" & naoVisualizarPdv & "," &
                                         "nao_visualizar_orcamento=" & naoVisualizarOrcamento &
                                         " WHERE id = '" & EscapaTextoSql(vId) & "'")
            result = Nothing

            ' The function returns the id, which for a new row is the one found by the read-back.
            ' The return does not confirm that the UPDATE matched a row.
            Return vId

        Catch ex As Exception
            ' Inside the Catch, the VB Err object holds the number and description of the caught
            ' exception, and these are what get logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Deletion is a soft delete: excluido is set to 1 and the row is kept. The operator and time
    ''' are recorded, as in a save.
    ''' </summary>
    Public Function ExcluiFormaRecebimentoPagamento(vId As String) As Boolean

        Try

            ' The WHERE clause matches only rows that are not yet deleted and that belong to the
            ' current store. Deleting twice, or passing an id from another store, changes nothing.
            RealizaConecaoMysqlDataTable("" &
                                         "UPDATE gw_formas_recebimento SET " &
                                         "excluido = 1, " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & EscapaTextoSql(vId) & "'")

            ' True only means no exception was thrown. It is also returned when the WHERE matched
            ' no row.
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' This reverses ExcluiFormaRecebimentoPagamento by clearing excluido. The operator and time
    ''' are stamped again.
    ''' </summary>
    Public Function RetornaFormaRecebimentoPagamentoExclui(vId As String) As Boolean

        Try

            ' The filters mirror the delete: the row must be currently deleted and belong to the
            ' current store. Restoring a row that is already active therefore does nothing.
            RealizaConecaoMysqlDataTable("" &
                                         "UPDATE gw_formas_recebimento SET " &
                                         "excluido = 0, " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND idloja = '" & Idloja & "' AND id = '" & EscapaTextoSql(vId) & "'")
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function


#Region "Cadastro Modelo de etiqueta"

    ''' <summary>
    ''' Saves a label template with the same new-or-existing logic as CadastraFormaRecebimento,
    ''' decided by whether codigo is numeric. Page margins, label and page sizes, spacing, and
    ''' content offsets are written through FormataMoedaMysql. Column and row counts are written as
    ''' given. The Boolean vTextoInvertido is stored as 1 or 0.
    ''' </summary>
    Public Function CadastroModeloEtiqueta(codigo As String,
                                           vTitulo As String,
                                           vPaginaTop As Double,
                                           vPaginaRodape As Double,
                                           vPaginaEsquerda As Double,
                                           vPaginaDireita As Double,
                                           vEtiquetaTop As Double,
                                           vEtiquetaEsquerda As Double,
                                           vEtiquetaAltura As Double,
                                           vEtiquetaLargura As Double,
                                           vEtiquetaEspaco As Double,
                                           vPaginaAltura As Double,
                                           vPaginaLargura As Double,
                                           vEspacoEtiquetaVertical As Double,
                                           vTotalColunas As Double,
                                           vTotalLinhas As Double,
                                           vTextoInvertido As Boolean,
                                           vConteudoMargemEsquerda As Double,
                                           vConteudoMargemTopo As Double,
                                           vConteudoLargura As Double,
                                           vConteudoAltura As Double) As String
        Try

            Dim resultado As New DataTable

            ' A numeric codigo updates that template directly. Anything else creates a placeholder
            ' row and reads back its id.
            If Not IsNumeric(codigo) Then

                RealizaConecaoMysqlDataTable("INSERT INTO gw_etiqueta_modelo (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")

                ' The new template's id is taken as the highest non-deleted id for this store and
                ' register, in the same way as for payment methods.
                resultado = RealizaConecaoMysqlDataTable("SELECT id FROM gw_etiqueta_modelo WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")

                If resultado.Rows.Count > 0 Then
                    codigo = resultado.Rows(0).Item("id")
                Else
                    ' This path returns "" after the message box, which differs from the exception
                    ' path below.
                    MsgBox("Não foi possível encontrar o id do bancao de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If
            End If

            ' The title gets the same upper-case, accent-removal, trim and escape treatment as
            ' payment-method text. The measurement values are formatted by FormataMoedaMysql,
            ' while total_colunas and total_linhas are concatenated directly.
            RealizaConecaoMysqlDataTable(
                "UPDATE gw_etiqueta_modelo SET " &
                "titulo = '" & EscapaTextoSql(Trim(RemoveAcentos(UCase(vTitulo)))) & "', " &
                "pagina_top = '" & FormataMoedaMysql(vPaginaTop) & "', " &
                "pagina_rodape = '" & FormataMoedaMysql(vPaginaRodape) & "', " &
                "pagina_esquerda = '" & FormataMoedaMysql(vPaginaEsquerda) & "', " &
                "pagina_direita = '" & FormataMoedaMysql(vPaginaDireita) & "', " &
                "etiqueta_top = '" & FormataMoedaMysql(vEtiquetaTop) & "', " &
                "etiqueta_esquerda = '" & FormataMoedaMysql(vEtiquetaEsquerda) & "', " &
                "etiqueta_altura = '" & FormataMoedaMysql(vEtiquetaAltura) & "', " &
                "etiqueta_largura = '" & FormataMoedaMysql(vEtiquetaLargura) & "', " &
                "etiqueta_espaco = '" & FormataMoedaMysql(vEtiquetaEspaco) & "', " &
                "pagina_largura = '" & FormataMoedaMysql(vPaginaLargura) & "', " &
                "pagina_altura = '" & FormataMoedaMysql(vPaginaAltura) & "', " &
                "espaco_etiqueta_vertical = '" & FormataMoedaMysql(vEspacoEtiquetaVertical) & "', " &
                "pagina_altura = '" & FormataMoedaMysql(vPaginaAltura) & "', " &
                "espaco_etiqueta_vertical = '" & FormataMoedaMysql(vEspacoEtiquetaVertical) & "', " &
                "total_colunas = '" & vTotalColunas & "', " &
                "total_linhas = '" & vTotalLinhas & "', " &
                "texto_invertido = '" & IIf(vTextoInvertido, 1, 0) & "', " &
                "conteudo_margem_esquerda = '" & FormataMoedaMysql(vConteudoMargemEsquerda) & "', " &
                "conteudo_margem_topo = '" & FormataMoedaMysql(vConteudoMargemTopo) & "', " &
                "conteudo_largura = '" & FormataMoedaMysql(vConteudoLargura) & "', " &
                " conteudo_altura = '" & FormataMoedaMysql(vConteudoAltura) & "', " &
                "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "', " &
                "datahora = '" & ObterDataHoraPadraoMysql() & "'" &
                " WHERE id = '" & EscapaTextoSql(codigo) & "'")

            ' The function returns the template id, either as passed in or as found by the
            ' read-back.
            Return codigo

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' CStr(False) produces the text "False". Callers must therefore treat both "False" and
            ' "" as a failed save.
            Return CStr(False)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes a label template, restricted to the current store and to rows not already
    ''' deleted. The operator and time are recorded.
    ''' </summary>
    Public Function ExcluirModeloEtiqueta(codigo As String) As Boolean

        Try

            RealizaConecaoMysqlDataTable("" &
                                         "UPDATE gw_etiqueta_modelo SET " &
                                         "excluido = 1, " &
                                         " datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & EscapaTextoSql(codigo) & "'")

            ' As with the payment-method delete, True reflects only that no exception occurred.
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Restores a soft-deleted label template by clearing excluido. It applies only to rows that
    ''' are deleted and belong to the current store.
    ''' </summary>
    Public Function RetornaModeloEtiquetaExcluido(vId As String) As Boolean

        Try

            RealizaConecaoMysqlDataTable("" &
                                         "UPDATE gw_etiqueta_modelo SET " &
                                         "excluido = 0, " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & EscapaTextoSql(CodigoUsuarioAbertura) & "', " &
                                         "nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND idloja = '" & Idloja & "' AND id = '" & EscapaTextoSql(vId) & "'")

            Return True

        Catch ex As Exception
            ' After logging, execution reaches End Function with no Return, so the caller receives
            ' Boolean's default value, False.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function

#End Region


End Module
