''' <summary>
''' Saves the ICMS tax of one product on one fiscal note to gw_nota_icms. Callers set the properties
''' and then call GravaImposto. It works out vICMS, finds or creates the active row for the store,
''' control number and product, and then overwrites that row's tax columns by its id.
''' </summary>
Public Class cls_ICMS00

    Property NumeroControle As Double
    Property NumeroOrcamento As Double
    Property DataEmissao As DateTime
    Property CodigoProduto As Double
    Property IdLojaCadastro As Double
    Property DescricaoProduto As String
    Property GrupoIcms As String
    Property orig As String
    Property CST As String
    Property modBC As String
    Property vBC As String
    Property pICMS As String
    Property vICMS As String
    Property ValorBC As Decimal

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a single-quoted MySQL
    ''' literal, so d'agua becomes d''agua. Nothing and DBNull become an empty string.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    Sub GravaImposto()
        Try
            Dim tb As New DataTable
            Dim idRegistro As Double = 0

            ' vICMS is derived here from ValorBC and pICMS, so any vICMS the caller set is
            ' replaced before both ICMS value columns are written.
            _vICMS = CalculaPorcentagemValorReal(_valorBC, _pICMS)

            ' The key is store, control number and product, limited to rows not flagged excluido,
            ' so each product on a note has its own ICMS row.
            tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If tb.Rows.Count > 0 Then
                idRegistro = tb.Rows(0)("id")
            Else
                ' The new row gets only its key and the cash register and operator values, and the
                ' select below fetches its id. If that select still finds nothing, the method
                ' throws and the update is skipped.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaTextoSql(NumeroCaixa) & "','" & EscapaTextoSql(CodigoUsuarioAbertura) & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If tb.Rows.Count > 0 Then
                    idRegistro = tb.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If
            ' Both 00_vICMS and valor_icms get the same computed value, and vBC is filled from the
            ' Decimal ValorBC.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaTextoSql(_descricaoProduto) & "',00_orig='" & EscapaTextoSql(_orig) & "',00_CST='" & EscapaTextoSql(_CST) & "',grupo_icms='" & EscapaTextoSql(_grupoIcms) & "',00_pICMS='" & FormataMoedaMysql(_pICMS) & "',00_vICMS='" & FormataMoedaMysql(_vICMS) & "',vBC='" & FormataMoedaMysql(_valorBC) & "',valor_icms='" & FormataMoedaMysql(_vICMS) & "' where id='" & idRegistro & "'")
        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
