''' <summary>
''' Reads and writes the totals row of a fiscal note in gw_nota_totais, with one active row for each
''' store and control number. ObterTotalNfe loads only the note total into vNF. GravaTotal finds or
''' creates the row and then writes every total property to it. Both methods depend on
''' IdLojaCadastro and NumeroControle being set first.
''' </summary>
Public Class cls_total_nfe
    Property vBC As String
    Property vICMS As String
    Property vICMSDeson As String
    Property vBCST As String
    Property vST As String
    Property vProd As String
    Property vFrete As String
    Property vSeg As String
    Property vDesc As String
    Property vII As String
    Property vIPI As String
    Property vPIS As String
    Property vCOFINS As String
    Property vOutro As String
    Property vNF As String
    Property vTotTrib As String
    Property NumeroControle As Double
    Property NumeroOrcamento As Double
    Property DataEmissao As DateTime
    Property IdLojaCadastro As Double
    Property CodigoProduto As Double
    Property vFCPUFDest As Double
    Property vICMSUFDest As Double
    Property vICMSUFRemet As Double

    ''' <summary>
    ''' Same escaping as the ICMS class: backslashes and single quotes are doubled, and Nothing or
    ''' DBNull gives an empty string.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills vNF from the active totals row of the note, and throws when the note has no such row
    ''' yet. No other property is changed.
    ''' </summary>
    Sub ObterTotalNfe()
        Try
            Dim tb As New DataTable

            tb = RealizaConecaoMysqlDataTable("select vNF from gw_nota_totais where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If tb.Rows.Count > 0 Then
                ' A NULL total in the database becomes 0. Because vNF is a String, the value is
                ' stored as "0".
                If Not IsDBNull(tb.Rows(0)("vNF")) Then
                    vNF = tb.Rows(0)("vNF")
                Else
                    vNF = 0
                End If
            Else
                Throw New Exception("Não foi possível selecionar o total da nota,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the ICMS row, the totals row is keyed only by store and control number, with no
    ''' product. That makes one row per note, and each call overwrites it.
    ''' </summary>
    Sub GravaTotal()
        Try
            Dim tb As New DataTable
            Dim idRegistro As Double = 0
            tb = RealizaConecaoMysqlDataTable("select id from gw_nota_totais where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If tb.Rows.Count > 0 Then
                idRegistro = tb.Rows(0)("id")
            Else
                ' The insert sets only the key, cash register and operator columns. The totals
                ' arrive through the update below, after the id is selected again. If the select
                ' finds no row, the method throws before anything else is written.
                RealizaConecaoMysqlDataTable("insert into gw_nota_totais (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values ('" & _idLojaCadastro & "','" & EscapaTextoSql(NumeroCaixa) & "','" & EscapaTextoSql(CodigoUsuarioAbertura) & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & _numeroControle & "')")
                tb = RealizaConecaoMysqlDataTable("select id from gw_nota_totais where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
                If tb.Rows.Count > 0 Then
                    idRegistro = tb.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o total da nota fiscal,operação cancelada!")
                End If
            End If
            ' Every total, including the three Double properties, passes through
            ' FormataMoedaMysql. An unset String property is passed as Nothing.
            RealizaConecaoMysqlDataTable("update gw_nota_totais set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',vBC='" & FormataMoedaMysql(_vBC) & "',vICMS='" & FormataMoedaMysql(_vICMS) & "',vICMSDeson='" & FormataMoedaMysql(_vICMSDeson) & "',vBCST='" & FormataMoedaMysql(_vBCST) & "',vST='" & FormataMoedaMysql(_vST) & "',vProd='" & FormataMoedaMysql(_vProd) & "',vFrete='" & FormataMoedaMysql(_vFrete) & "',vSeg='" & FormataMoedaMysql(_vSeg) & "',vDesc='" & FormataMoedaMysql(_vDesc) & "',vII='" & FormataMoedaMysql(_vII) & "',vIPI='" & FormataMoedaMysql(_vIPI) & "',vPIS='" & FormataMoedaMysql(_vPIS) & "',vCOFINS='" & FormataMoedaMysql(_vCOFINS) & "',vOutro='" & FormataMoedaMysql(_vOutro) & "',vNF='" & FormataMoedaMysql(_vNF) & "',vTotTrib='" & FormataMoedaMysql(_vTotTrib) & "',vFCPUFDest='" & FormataMoedaMysql(_vFCPUFDest) & "',vICMSUFDest='" & FormataMoedaMysql(_vICMSUFDest) & "',vICMSUFRemet='" & FormataMoedaMysql(_vICMSUFRemet) & "' where id='" & idRegistro & "'")
        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
