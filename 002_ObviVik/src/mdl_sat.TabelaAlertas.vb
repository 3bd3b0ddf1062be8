' Translates a SAT return code, passed as text, into a Portuguese description that can be shown to
' the user. The lookup is one Select Case over fixed code strings. Any code not listed there is
' handed to SatTabelaAlertaConteudo in another part of the partial module mdl_sat, and that
' function's result is returned unchanged. Exceptions are caught and their message is returned in
' place of a description, so a caller gets text back instead of an error. No state is kept, so
' calls can be made in any order.
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports NFe.Impressao

Partial Module mdl_sat


#Region "Tabela do SAT"

    ''' <summary>
    ''' NumeroAlerta must be the bare code exactly as written in the Case arms. "1002" matches, but
    ''' " 1002" or "01002" does not and goes to the Case Else fallback. A Nothing argument is
    ''' compared as an empty string, so it matches no arm and is also handed to the fallback.
    ''' </summary>
    Public Function SatTabelaAlertaSat(ByVal NumeroAlerta As String) As String
        ' The Try covers the whole lookup, including the fallback call, so a failure anywhere
        ' inside becomes the returned text.
        Try
            ' Each arm returns right away, so at most one arm runs per call. Arms are tried from
            ' the top, and the first one whose string equals the input wins.
            Select Case NumeroAlerta
                ' Most returned texts start with "Rejeição:" or "Alerta:", which tells the reader
                ' whether the SAT refused the input or only warned about it. A few arms, such as
                ' this one, have no prefix.
                Case Is = "1002" : Return "Código da UF não confere com a Tabela do IBGE"
                Case Is = "1003" : Return "Código da UF diferente da UF registrada no SAT"
                Case Is = "1004" : Return "Rejeição: Versão do leiaute do arquivo de entrada do SAT não é válida"
                ' This is one of the codes whose text is marked "Alerta" and not "Rejeição", so
                ' callers that inspect the text should not read it as a refusal.
                Case Is = "1005" : Return "Alerta: Versão do leiaute do arquivo de entrada do SAT não é a mais atual"
                Case Is = "1226" : Return "Rejeição: Código da UF do Emitente diverge da UF receptora"
                Case Is = "1450" : Return "Rejeição: Código de modelo de documento fiscal diferente de 59"
                Case Is = "1258" : Return "Rejeição: Data/hora inválida Problemas com o relógio interno do SAT-CF-e"
                Case Is = "1224" : Return "Rejeição: CNPJ da Software House inválido"
                Case Is = "1222" : Return "Rejeição: Assinatura do Aplicativo Comercial não é válida"
                Case Is = "1207" : Return "Rejeição: CNPJ do emitente inválido"
                Case Is = "1203" : Return "Rejeição: Emitente não autorizado para uso do SAT"
                Case Is = "1229" : Return "Rejeição: IE do emitente não informada"
                Case Is = "1230" : Return "Rejeição: IE do emitente diferente da IE do contribuinte autorizado para uso do SAT"
                Case Is = "1457" : Return "Rejeição: Código de Natureza da Operação para ISSQN inválido"
                Case Is = "1507" : Return "Rejeição: Indicador de rateio para ISSQN inválido"
                Case Is = "1235" : Return "Rejeição: CNPJ do destinatário inválido"
                Case Is = "1237" : Return "Rejeição: CPF do destinatário inválido"
                Case Is = "1234" : Return "Alerta: Razão Social/Nome do destinatário em branco"
                ' The "(N)" in this and later texts is a literal part of the returned string. No
                ' item number is put in its place here.
                Case Is = "1019" : Return "Rejeição: numeração dos itens não é sequencial crescente"
                Case Is = "1459" : Return "Rejeição: Código do produto ou serviço em branco"
                Case Is = "1460" : Return "Rejeição: GTIN do item (N) inválido"
                Case Is = "1461" : Return "Rejeição: Descrição do produto ou serviço em branco"
                Case Is = "1462" : Return "Rejeição: CFOP não é de Operação de saída prevista para CF-e-SAT"
                Case Is = "1463" : Return "Rejeição: Unidade Comercial do produto ou serviço em branco"
                Case Is = "1464" : Return "Rejeição: Quantidade Comercial do item (N) inválido"
                Case Is = "1465" : Return "Rejeição: Valor Unitário do item (N) inválido."
                Case Is = "1467" : Return "Rejeição: Regra de cálculo do Item (N) inválido (diferente de A e T)"
                Case Is = "1468" : Return "Rejeição: Valor do Desconto do item (N) inválido"
                Case Is = "1469" : Return "Rejeição: Valor de outras despesas acessórias do item (N) inválido."
                Case Is = "1535" : Return "Rejeição: código da credenciadora de cartão de débito ou crédito inválido"
                Case Is = "1220" : Return "Rejeição: Valor do rateio do desconto sobre subtotal do item (N) inválido."
                Case Is = "1228" : Return "Rejeição: Valor do rateio do acréscimo sobre subtotal do item (N) inválido"
                Case Is = "1751" : Return "Rejeição: não informado código do produto."
                Case Is = "1752" : Return "Rejeição: código de produto informado fora do padrão ANP."
                Case Is = "1534" : Return "Rejeição: Valor aproximado dos tributos do produto negativo"
                Case Is = "1533" : Return "Rejeição: Valor aproximado dos tributos do CF-e_SAT negativo"
                ' Because the first matching arm wins, a code that appears more than once returns
                ' the text of its earliest arm. For example, "1479" returns the text at this point
                ' without a trailing period, and the later arm with the period is never chosen.
                ' Editing the text of a repeated code therefore has to be done at its first
                ' occurrence.
                Case Is = "1471" : Return "Rejeição:Origem da mercadoria do Item (N) inválido (diferente de 0, 1 ,2, 3, 4, 5, 6, 7, 8)"
                Case Is = "1472" : Return "Rejeição:CST do Item (N) inválido (diferente de 00, 20, 90)"
                Case Is = "1473" : Return "Rejeição: Alíquota efetiva do ICMS do item (N) não é maior ou igual a zero."
                Case Is = "1471" : Return "Rejeição:Origem da mercadoria do Item (N) inválido (diferente de 0, 1 ,2, 3, 4, 5, 6, 7, 8)"
                Case Is = "1475" : Return "Rejeição:CST do Item (N) inválido (diferente de 40 e 41 e 50 e 60)"
                Case Is = "1471" : Return "Rejeição:Origem da mercadoria do Item (N) inválido (diferente de 0, 1 ,2, 3, 4, 5, 6, 7, 8)"
                Case Is = "1476" : Return "Rejeição:Código de situação da operação - Simples Nacional - do Item (N) inválido (diferente de 102,300 e 500)"
                Case Is = "1471" : Return "Rejeição:Origem da mercadoria do Item (N) inválido (diferente de 0, 1 ,2, 3, 4, 5, 6, 7, 8)"
                Case Is = "1477" : Return "Rejeição:Código de situação da operação - Simples Nacional - do Item (N) inválido (diferente de 900)"
                Case Is = "1473" : Return "Rejeição: Alíquota efetiva do ICMS do item (N) não é maior ou igual a zero."
                Case Is = "1478" : Return "Rejeição: Código de Situação Tributária do PIS Inválido (diferente de 01 e 02)"
                Case Is = "1479" : Return "Rejeição: Base de cálculo do PIS do item (N) inválido"
                Case Is = "1480" : Return "Rejeição: Alíquota do PIS do item (N) não é maior ou igual a zero"
                Case Is = "1482" : Return "Rejeição: Código de Situação Tributária do PIS Inválido (diferente de 03)"
                Case Is = "1483" : Return "Rejeição: Qtde Vendida do item (N) não é maior ou igual a zero"
                Case Is = "1484" : Return "Rejeição: Alíquota do PIS em R$ do item (N) não é maior ou igual a zero."
                Case Is = "1486" : Return "Rejeição: Código de Situação Tributária do PIS Inválido (diferente de 04, 06, 07, 08 e 09)"
                Case Is = "1487" : Return "Rejeição: Código de Situação Tributária do PIS inválido (diferente de 49)"
                Case Is = "1488" : Return "Rejeição: Código de Situação Tributária do PIS Inválido (diferente de 99)"
                Case Is = "1479" : Return "Rejeição: Base de cálculo do PIS do item (N) inválido."
                Case Is = "1480" : Return "Rejeição: Alíquota do PIS do item (N) inválido"
                Case Is = "1483" : Return "Rejeição: Qtde Vendida do item (N) inválido"
                Case Is = "1484" : Return "Rejeição: Alíquota do PIS em R$ do item (N) inválido"
                ' Code "1999" is the SAT's catch-all for an error it could not identify. It is
                ' listed here, so it does not reach the fallback.
                Case Is = "1999" : Return "Rejeição: Erro não identificado I"
                Case Is = "1084" : Return "Formatação do Certificado não é válido"
                Case Is = "1085" : Return "Assinatura do Aplicativo Comercial não confere com o registro do SAT"
                Case Is = "1998" : Return "Rejeição: Não é possível gerar o cupom com os dados de entrada informados, pois resultam valores negativos."
                ' This arm and the ones after it, down to "1218", describe failures in cancelling
                ' a CF-e, such as an invalid access key or the 30-minute limit between issuing and
                ' cancelling.
                Case Is = "1270" : Return "Rejeição: Chave de acesso do CFe a ser cancelado inválido"
                Case Is = "1412" : Return "Rejeição: CFe de cancelamento não corresponde a um CFe emitido nos 30 minutos anteriores ao pedido de cancelamento"
                Case Is = "1258" : Return "Rejeição: Data/hora inválida Problemas com o relógio interno do SAT-CF-e"
                Case Is = "1210" : Return "Rejeição: Intervalo de tempo entre a emissão do CF-e a ser cancelado e a emissão do respectivo CF-e de cancelamento é maior que 30 (trinta) minutos."
                Case Is = "1454" : Return "Rejeição: CNPJ da Software House inválido"
                Case Is = "1232" : Return "Rejeição: CNPJ do destinatário do CF-e de cancelamento diferente daquele do CF-e a ser cancelado."
                Case Is = "1233" : Return "Rejeição: CPF do destinatário do CF-e de cancelamento diferente daquele do CF-e a ser cancelado"
                Case Is = "1218" : Return "Chave de acesso do CF-e-SAT já consta como cancelado"
                Case Is = "1451" : Return "Rejeição: Houve uma quebra de vínculo entre o CNPJ do contribuinte e o CNPJ do desenvolvedor do AC. Esta restrição impede a vinculação com esses dados."
                Case Is = "1540" : Return "Rejeição: CNPJ da Software House + CNPJ do emitente assinado no campo signAC difere do informado no campo CNPJvalue"""
                Case Is = "1111" : Return "Rejeição: Dados informados no processo de assinatura não são válidos conforme controles da retaguarda"
                ' Any code without an arm above, including empty or malformed input, is resolved
                ' by SatTabelaAlertaConteudo. Whatever that call returns becomes this function's
                ' result.
                Case Else : Return SatTabelaAlertaConteudo(NumeroAlerta)
            End Select
        Catch ex As Exception
            ' An exception raised during the lookup, for example inside the fallback, is turned
            ' into its message text. Callers cannot tell this apart from a normal description
            ' unless they check the text itself.
            Return ex.Message
        End Try
    End Function

#End Region


End Module
