' Stands in for the maker's GwFinanceiro.Financeiro (MisaLix's financeiroDll): reads and writes accounts of
' gw_financeiro_contas, the slip instructions and occurrences, the recurring billing's accounts and its notice texts.
' The remittance and return files are in Cnab.vb.
Namespace GwFinanceiro

    ' The contract figures of a readjustment notice.
    Public Class ReajusteContrato
        Public Property indice_contrato As String
        Public Property porcentagem As Decimal
        Public Property meses_contrato As Integer
    End Class

    Partial Public Class Financeiro
        Private ReadOnly _codigoOperador As Long
        Private ReadOnly _nomeOperador As String
        Private ReadOnly _registrarOperador As Boolean

        ' What the last slip operation could not do ("" when all went well).
        Public Property ocorrencia As String = ""
        ' The account GetConta loaded.
        Public Property DadosConta As gw_financeiro_contas
        Public Property DadosContrato As New ReajusteContrato

        ' With registrarOperador, the operator is written on the accounts a remittance sends.
        Public Sub New(Optional codigoOperador As Long = 0, Optional nomeOperador As String = "", Optional registrarOperador As Boolean = True)
            _codigoOperador = codigoOperador
            _nomeOperador = nomeOperador
            _registrarOperador = registrarOperador
        End Sub

        Public Function GetConta(idLoja As Long, idConta As Long) As Boolean
            Dim tabela = Consulta("select * from gw_financeiro_contas where excluido=0 and idloja=@p0 and id=@p1", idLoja, idConta)
            If tabela.Rows.Count = 0 Then Return False
            DadosConta = Converte(Of gw_financeiro_contas)(tabela.Rows(0))
            Return True
        End Function

        ' Writes the account (a new one when idConta is 0) and answers its id. credorDevedor is "code|name",
        ' planos "plano1|plano2|plano3|plano4".
        Public Function SetConta(idLoja As Long, idConta As Long, setorFinanceiro As SetorFinanceiro, credorDevedor As String, planos As String,
                                 valorBruto As Decimal, desconto As Decimal, acrescimo As Decimal, liquido As Decimal, dataEmissao As Date, dataVencimento As Date,
                                 codigoOperador As String, nomeOperador As String, setorCadastro As SetorCadastro, numeroLote As Long, numeroReferencia As String,
                                 setorReferencia As SetorReferencia, codigoBarras As String, numeroDocumento As String, obs As String, manutencaoGw As Integer,
                                 banco As String, boleto As Integer, formaPagamento As String, idBanco As Long, compensado As Boolean, pessoaFisica As Boolean,
                                 antecipada As Boolean, departamento As String, reciboNome As String) As Long
            Dim credor = (credorDevedor & "|").Split("|"c)
            Dim plano = (planos & "|||").Split("|"c)
            Dim campos = {"idloja", "setor_financeiro", "codigo_credordevedor", "nome_fantasia", "plano1", "plano2", "plano3", "plano4", "valor_bruto", "desconto",
                "acrescimo", "liquido", "data_emissao", "data_vencimento", "codigo_operador", "nome_operador", "setor_cadastro", "numero_lote", "numero_referencia",
                "setor_referencia", "codigo_barras", "numero_documento", "obs", "manutencao_gw", "banco", "boleto", "forma_pagamento", "id_banco", "compensado",
                "pessoa_fisica", "antecipada", "departamento", "recibo_nome_credordevedor"}
            Dim valores As New List(Of Object) From {idLoja, CInt(setorFinanceiro), credor(0), credor(1), plano(0), plano(1), plano(2), plano(3), valorBruto, desconto,
                acrescimo, liquido, dataEmissao, dataVencimento, codigoOperador, nomeOperador, CInt(setorCadastro), numeroLote, numeroReferencia,
                CInt(setorReferencia), codigoBarras, numeroDocumento, obs, manutencaoGw, banco, boleto, formaPagamento, idBanco, compensado,
                pessoaFisica, antecipada, departamento, reciboNome}
            If idConta > 0 Then
                valores.Add(idConta)
                Consulta("update gw_financeiro_contas set " & String.Join(",", campos.Select(Function(c, i) c & "=@p" & i)) & " where id=@p" & campos.Length, valores.ToArray)
                Return idConta
            End If
            Return CLng(Consulta("insert into gw_financeiro_contas (" & String.Join(",", campos) & ") values (" & String.Join(",", campos.Select(Function(c, i) "@p" & i)) &
                "); select last_insert_id() as id", valores.ToArray).Rows(0)("id"))
        End Function

        ' The store's recurring-billing accounts (manutencao_gw=1) issued in the period: all of them, those whose e-mail
        ' failed (Processados, the occurrences) or those not yet paid (Pendentes).
        Public Function RecorrenteListagem(idLoja As Long, opcao As RecorrenteOpcao, dataInicial As Date, dataFinal As Date) As DataTable
            Dim filtro = If(opcao = RecorrenteOpcao.Processados, " and email_erro<>''", If(opcao = RecorrenteOpcao.Pendentes, " and compensado=0", ""))
            Return Consulta("select id,nome_fantasia,sobrenome_razao,data_emissao,data_vencimento,liquido,email_erro from gw_financeiro_contas" &
                " where excluido=0 and manutencao_gw=1 and idloja=@p0 and date(data_emissao) between @p1 and @p2" & filtro & " order by id", idLoja, dataInicial.Date, dataFinal.Date)
        End Function

        ' The instructions of the store's bank wallets (gw_banco_carteira_instrucao), for the slips of the one layout written (Itaú CNAB 400).
        Public Function GetBoletoInstrucoes(idLoja As Long, tipoCobranca As Integer) As List(Of Retorno.BoletoInstrucoes)
            Return Consulta("select distinct codigo_instrucao,descricao_instrucao from gw_banco_carteira_instrucao where excluido=0 and idloja=@p0 order by codigo_instrucao", idLoja).
                Rows.Cast(Of DataRow).Select(Function(l) New Retorno.BoletoInstrucoes With {.instrucao = l("codigo_instrucao").ToString & " - " & l("descricao_instrucao").ToString}).ToList
        End Function

        ' The remittance occurrences of the CNAB 400 layout; the first two characters are the code written in the file.
        Public Function GetBoletoOcorrencias(idLoja As Long) As List(Of Retorno.BoletoOcorrencia)
            Return {"01 - REMESSA", "02 - PEDIDO DE BAIXA", "04 - CONCESSÃO DE ABATIMENTO", "05 - CANCELAMENTO DE ABATIMENTO", "06 - ALTERAÇÃO DO VENCIMENTO",
                "09 - PROTESTAR", "18 - SUSTAR O PROTESTO"}.Select(Function(o) New Retorno.BoletoOcorrencia With {.ocorrencia = o}).ToList
        End Function

        ' Fills the readjustment tags of a notice: the contract figures, the values before and after, and the contract
        ' dates of the account row (first row of dados).
        Public Function FormataCamposNotificacao(texto As String, dados As DataTable, valorAtual As Decimal, valorReajustado As Decimal) As String
            Dim moeda As New GwUtilitarios.Funcoes
            texto = texto.Replace("[INDICE]", DadosContrato.indice_contrato).Replace("[PERCENTUAL]", moeda.FormataMoedaBrasil(DadosContrato.porcentagem) & "%").
                Replace("[MESES]", DadosContrato.meses_contrato.ToString).Replace("[VALOR_ATUAL]", moeda.FormataMoedaBrasil(valorAtual)).
                Replace("[VALOR_REAJUSTADO]", moeda.FormataMoedaBrasil(valorReajustado))
            For Each tag In {"[DATA_CONTRATO]|contrato_data", "[DATA_RENOVACAO]|contrato_data_renovacao"}
                Dim partes = tag.Split("|"c)
                If dados.Rows.Count > 0 AndAlso dados.Columns.Contains(partes(1)) AndAlso IsDate(dados.Rows(0)(partes(1))) Then
                    texto = texto.Replace(partes(0), CDate(dados.Rows(0)(partes(1))).ToString("dd/MM/yyyy"))
                End If
            Next
            Return texto
        End Function

    End Class

End Namespace
