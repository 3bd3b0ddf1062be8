' Runs quotation queries and updates against MySQL through RealizaConecaoMysqlDataTable, building
' the SQL by string concatenation. Text values pass through SqlTexto first.
' AlteraPedidoGeradoSeparacao marks a quotation's header rows and supplier rows as ordered, using
' instance fields that must be set beforehand: store, supplier, order number, operator and
' forecast. Each public method rethrows any failure as an ArgumentException that keeps only the
' message.
Imports MisaLix.MdlFuncoesGerais
Imports MySql.Data.MySqlClient
Imports MisaLix.ClsEmail
Imports GwDllEstoque

Partial Public Class cls_compras_pedido

    ''' <summary>
    ''' Nothing becomes an empty string. Other values go through CStr, then
    ''' MySqlHelper.EscapeString, so quotes inside the text cannot close the SQL literal. Numeric
    ''' fields such as _numero_cotacao are concatenated without this step.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal valor As Object) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    Public Function AlteraPedidoGeradoSeparacao(ByVal strNumeroCotacao As Double)
        Try

            ' Only rows that are neither excluded nor finalized match, so a second call for the
            ' same quotation updates nothing. Header rows are also marked authorized and receive
            ' the forecast and stock note.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET autorizado = 1, finalizado=1, pedido_gerado=1,codigo_operador='" & SqlTexto(CodigoUsuarioAbertura) & "',nome_operador='" & SqlTexto(NomeUsuarioAbertura) & "',data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',numero_pedido='" & SqlTexto(_numeroPedido) & "',previsao='" & FormataDataHoraMysql(_previsao) & "',obs_estoque='" & SqlTexto(_obs_estoque) & "', numero_cotacao_base='" & _numero_cotacao & "'" & " WHERE excluido=0 and finalizado=0 and  idloja='" & SqlTexto(IdLojaCadastro) & "' AND codigo_fornecedor='" & codigo_fornecedor & "' AND numero_cotacao='" & strNumeroCotacao & "'")

            ' Supplier rows receive the same order number and base quotation, but not the
            ' authorization, forecast or stock note.
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set finalizado=1, pedido_gerado=1,codigo_operador='" & SqlTexto(CodigoUsuarioAbertura) & "',nome_operador='" & SqlTexto(NomeUsuarioAbertura) & "',data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',numero_pedido='" & SqlTexto(_numeroPedido) & "',numero_cotacao_base='" & _numero_cotacao & "' where excluido=0 and finalizado=0 and idloja='" & SqlTexto(_idLojaCadastro) & "' and codigo_fornecedor='" & _codigo_fornecedor & "' and numero_cotacao='" & strNumeroCotacao & "'")

            Return Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function ConsultaIdlojaCotacao() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select idloja from gw_compras_cotacao where numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaCotacaoBase() As DataTable
        Try
            ' Grouping by codigo_fornecedor yields one row per supplier still without an order,
            ' sorted by fantasia.
            Return RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_cotacao WHERE excluido=0 AND pedido_gerado=0 AND idloja='" & SqlTexto(_idLojaCadastro) & "' AND numero_cotacao='" & _numero_cotacao & "' GROUP BY codigo_fornecedor ORDER BY fantasia ASC")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    'carrega a cotação anterior para exibir produto a produto as alterações feitas 
    Public Function CarregaCotacaoAnterior(vNumeroCotacao As Double) As Double
        Try
            Dim dados As New DataTable
            ' An origin is read only for an authorized, finalized, ordered quotation whose origin
            ' is nonzero.
            dados = RealizaConecaoMysqlDataTable("SELECT numero_cotacao_origem FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & SqlTexto(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND autorizado = 1 AND numero_cotacao = '" & vNumeroCotacao & "' AND numero_cotacao_origem <> 0")

            If dados.Rows.Count > 0 Then
                Return dados.Rows(0)("numero_cotacao_origem")
            Else
                ' With no such row, the number itself is returned. For example, quotation 120
                ' without an origin yields 120, so the caller always gets a number to load.
                Return vNumeroCotacao
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
