' Stands in for the maker's GwFinanceiro.cls_financeiro_contas: the slip manager's accounts (gw_financeiro_contas),
' their instructions, the advance-paid lots and the store's default folder for slip files (gw_configuracao.pasta_boleto).
Namespace GwFinanceiro

    Public Class cls_financeiro_contas
        Public ReadOnly Property DadosGerais As New DadosGeraisConta
        Public ReadOnly Property Boleto As New DadosBoleto

        Public Class DadosGeraisConta
            Public Property IdLojaCadastro As Long
            Public Property IdConta As Long
            Public Property OpcaoProcura As String = ""
            Public Property DataInicial As Date
            Public Property DataFinal As Date
            Public Property Carteira As String = ""
            Public Property CriterioPesquisa As String = ""
            Public Property PastaPadrao As String = ""
        End Class

        Public Class DadosBoleto
            Public Property IdLojaCadastro As Long
            Public Property InstrucaoBoleto1 As String
            Public Property InstrucaoBoleto2 As String
            Public Property Ocorrencia As String
        End Class

        Public Function CarregaVariavelPastaPadrao() As Boolean
            Dim tabela = Consulta("select pasta_boleto from gw_configuracao where idloja=@p0 and pasta_boleto<>''", DadosGerais.IdLojaCadastro)
            If tabela.Rows.Count = 0 Then Return False
            DadosGerais.PastaPadrao = tabela.Rows(0)("pasta_boleto").ToString
            Return True
        End Function

        Public Sub GravaPastaPadrao()
            If Consulta("select idloja from gw_configuracao where idloja=@p0", DadosGerais.IdLojaCadastro).Rows.Count = 0 Then
                Consulta("insert into gw_configuracao (idloja,pasta_boleto) values (@p0,@p1)", DadosGerais.IdLojaCadastro, DadosGerais.PastaPadrao)
            Else
                Consulta("update gw_configuracao set pasta_boleto=@p1 where idloja=@p0", DadosGerais.IdLojaCadastro, DadosGerais.PastaPadrao)
            End If
        End Sub

        ' The store's open slip accounts (boleto=1, not paid) of the wallet (Carteira, when chosen) found by OpcaoProcura:
        ' "Por Período" of due date, "Nº Ctrl", "Fantasia" or "Razão" with CriterioPesquisa. excluido comes as "0": the screen
        ' ticks a row with "1".
        Public Function ConsultaBoletosGerados() As DataTable
            Dim condicao = Filtro(DadosGerais.OpcaoProcura, "data_vencimento")
            If DadosGerais.Carteira <> "" Then condicao &= " and banco=@p4"
            Return Consulta("select '0' as excluido,id,banco,nome_fantasia,sobrenome_razao,boleto_ocorrencia,boleto_instrucao1,boleto_instrucao2,data_emissao," &
                "data_vencimento as Vencimento,valor_bruto,desconto,acrescimo,liquido from gw_financeiro_contas where excluido=0 and compensado=0 and boleto=1" &
                " and idloja=@p0" & condicao & " order by data_vencimento,id", DadosGerais.IdLojaCadastro, DadosGerais.DataInicial.Date, DadosGerais.DataFinal.Date,
                DadosGerais.CriterioPesquisa, DadosGerais.Carteira)
        End Function

        Public Sub AlteraInstrucaoBoleto()
            Consulta("update gw_financeiro_contas set boleto_instrucao1=@p2,boleto_instrucao2=@p3,boleto_ocorrencia=@p4 where idloja=@p0 and id=@p1",
                DadosGerais.IdLojaCadastro, DadosGerais.IdConta, Boleto.InstrucaoBoleto1, Boleto.InstrucaoBoleto2, Boleto.Ocorrencia)
        End Sub

        ' The advance-paid accounts (antecipada=1): "PENDENTES" not yet paid, "PERIODO" of advance date, "Nº LOTE", "Nº CONTA",
        ' "FANTASIA" or "RAZÃO" with criterio.
        Public Function ConsultaAntecipacao(filtro As String, dataInicial As Object, dataFinal As Object, criterio As String) As DataTable
            Dim condicao = If(filtro = "PENDENTES", " and compensado=0", Me.Filtro(If(filtro = "PERIODO", "Por Período", If(filtro = "Nº LOTE", "Nº Lote",
                If(filtro = "Nº CONTA", "Nº Ctrl", If(filtro = "FANTASIA", "Fantasia", If(filtro = "RAZÃO", "Razão", ""))))), "antecipada_data"))
            Return Consulta("select antecipada_lote,id,nome_fantasia,sobrenome_razao,data_vencimento,liquido,antecipada_data,antecipada_bruto,antecipada_liquido,compensado" &
                " from gw_financeiro_contas where excluido=0 and antecipada=1 and idloja=@p0" & condicao & " order by antecipada_lote,id", DadosGerais.IdLojaCadastro,
                If(IsDate(dataInicial), CDate(dataInicial).Date, Date.Today), If(IsDate(dataFinal), CDate(dataFinal).Date, Date.Today), criterio)
        End Function

        ' The lot's discount shared equally by its accounts.
        Public Sub AntecipacaoDescontoManual(lote As Long, desconto As Decimal)
            Dim contas = CLng(Consulta("select count(*) as n from gw_financeiro_contas where excluido=0 and idloja=@p0 and antecipada_lote=@p1", DadosGerais.IdLojaCadastro, lote).Rows(0)("n"))
            If contas = 0 Then Throw New InvalidOperationException("Lote nº " & lote & " não encontrado.")
            Consulta("update gw_financeiro_contas set antecipada_liquido=antecipada_bruto-@p2 where excluido=0 and idloja=@p0 and antecipada_lote=@p1",
                DadosGerais.IdLojaCadastro, lote, Math.Round(desconto / contas, 2))
        End Sub

        Public Sub AntecipacaoDescontoManualConta(lote As Long, desconto As Decimal, idConta As Long)
            Consulta("update gw_financeiro_contas set antecipada_liquido=antecipada_bruto-@p2 where excluido=0 and idloja=@p0 and antecipada_lote=@p1 and id=@p3",
                DadosGerais.IdLojaCadastro, lote, desconto, idConta)
        End Sub

        Public Sub AntecipacaoBaixaManual(lote As Long, idConta As Long)
            Consulta("update gw_financeiro_contas set compensado=1,data_compesado=curdate(),datahora_compensado=now() where excluido=0 and idloja=@p0 and antecipada_lote=@p1 and id=@p2",
                DadosGerais.IdLojaCadastro, lote, idConta)
        End Sub

        ' The condition of a search option; @p1/@p2 are the dates, @p3 the criterion.
        Private Function Filtro(opcao As String, colunaData As String) As String
            Select Case opcao
                Case "Por Período" : Return " and date(" & colunaData & ") between @p1 and @p2"
                Case "Nº Ctrl" : Return " and id=@p3"
                Case "Nº Lote" : Return " and antecipada_lote=@p3"
                Case "Fantasia" : Return " and nome_fantasia like concat('%',@p3,'%')"
                Case "Razão" : Return " and sobrenome_razao like concat('%',@p3,'%')"
                Case Else : Return ""
            End Select
        End Function
    End Class

End Namespace
