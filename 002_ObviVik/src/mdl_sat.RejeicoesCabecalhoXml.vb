' Builds the opening fragments of the SAT sale XML and turns SAT error codes into Portuguese
' messages. XmlCabecalho writes the XML declaration and opens CFe and infCFe, taking the layout
' version from ObterVersaoSat. ObterVersaoSat reads that version once from the device's
' operational status and caches it in ConfiguracaoGeral.Sat.VersaoLayout. XmlideIdentificacao and
' XmlemitEmitente then return the ide and emit blocks, switching between fixed test values and the
' company's own values on SatemHomologacao. Every builder catches its own exceptions and returns
' text instead of throwing, so callers get a string either way and must append the fragments in
' order.
Imports ObviVik.mdlfuncoesgerais
Imports ObviVik.MdlLicenca
Imports System.Runtime.InteropServices

Partial Module mdl_sat


    ''' <summary>
    ''' Maps a SAT rejection or alert code, passed as text, to its message. Matching is exact string
    ''' comparison, so "01002" or " 1002" will not match "1002". A code not listed falls out of the
    ''' Select without reaching a Return, so the function returns Nothing.
    ''' </summary>
    Function SatTabelaAlertaConteudo(NumeroErroSat As String) As String
        Try
            ' Select Case stops at the first Case whose value equals the code, so when a code
            ' appears on several lines the earliest one supplies the text.
            Select Case NumeroErroSat

                Case "1002" : Return "Código da UF não confere com a Tabela do IBGE"
                Case "1003" : Return "Código da UF diferente da UF registrada no SAT"

                Case "1004" : Return "Versão do leiaute do arquivo de entrada do SAT não é válida"
                Case "1005" : Return "Alerta Versão do leiaute do arquivo de entrada do SAT não é a mais atual"
                Case "1226" : Return "Código da UF do Emitente diverge da UF receptora"

                Case "1450" : Return "Código de modelo de documento fiscal diferente de 59"

                Case "1258" : Return "Data/hora inválida. Problemas com o relógio interno do SAT-CF-e"
                Case "1224" : Return "CNPJ da Software House inválido"
                Case "1222" : Return "Assinatura do Aplicativo Comercial não é válida"
                Case "1207" : Return "CNPJ do emitente inválido"
                Case "1203" : Return "Emitente não autorizado para uso do SAT"
                Case "1229" : Return "IE do emitente não informada C12 IE não corresponde ao Contribuinte de uso do SAT"

                Case "1230" : Return "IE do emitente diferente da IE do contribuinte autorizado para uso do SAT"
                Case "1457" : Return "Código de Natureza da Operação para ISSQN inválido"

                Case "1507" : Return "Indicador de rateio para ISSQN inválido"
                Case "1235" : Return "CNPJ do destinatário inválido"
                Case "1237" : Return "CPF do destinatário inválido"
                Case "1234" : Return "Alerta Razão Social/Nome do destinatário em branco"

                Case "1019" : Return "Numeração dos itens não é sequencial crescente"
                Case "1459" : Return "Código do produto ou serviço em branco"
                Case "1460" : Return "GTIN do item (N) inválido | Validação do dígito verificador"
                Case "1461" : Return "Descrição do produto ou serviço em branco"

                Case "1464" : Return "Quantidade Comercial do item (N) inválido"
                Case "1465" : Return "Valor Unitário do item (N) inválido"
                Case "1468" : Return "Valor do Desconto do item (N) inválido"
                Case "1469" : Return "Valor de outras despesas acessórias do item (N) inválido"

                Case "1535" : Return "código da credenciadora de cartão de débito ou crédito inválido"
                Case "1220" : Return "Valor do rateio do desconto sobre subtotal do item (N) inválido"
                Case "1228" : Return "Valor do rateio do acréscimo sobre subtotal do item (N) inválido"
                Case "1751" : Return "não informado código do produto"
                Case "1752" : Return "código de produto informado fora do padrão ANP"

                Case "1534" : Return "Valor aproximado dos tributos do produto negativo"
                Case "1533" : Return "Valor aproximado dos tributos do CF-e_SAT negativo"

                Case "1471" : Return "Origem da mercadoria do Item (N) inválido (diferente de 0, 1, 2, 3, 4, 5, 6, 7, 8)"
                Case "1472" : Return "CST do Item (N) inválido (diferente de 00, 20, 90)"
                Case "1473" : Return "Alíquota efetiva do ICMS do item (N) não é maior ou igual a zero"

                Case "1471" : Return "Origem da mercadoria do Item (N) inválido (diferente de 0, 1, 2, 3, 4, 5, 6, 7, 8)"
                Case "1475" : Return "CST do Item (N) inválido (diferente de 40 e 41 e 50 e 60)"

                Case "1476" : Return "Código de situação da operação - Simples Nacional - do Item (N) inválido (diferente de 102, 300 e 500)"

                Case "1471" : Return "Origem da mercadoria do Item (N) inválido (diferente de 0, 1 , 2, 3, 4, 5, 6, 7, 8)"
                Case "1477" : Return "Código de situação da operação - Simples Nacional - do Item (N) inválido (diferente de 900)"
                Case "1473" : Return "Alíquota efetiva do ICMS do item (N) não é maior ou igual a zero"
                Case "1478" : Return "Código de Situação Tributária do PIS Inválido (diferente de 01, 02 e 05)"
                Case "1479" : Return "Base de cálculo do PIS do item (N) inválido"
                Case "1480" : Return "Alíquota do PIS do item (N) não é maior ou igual a zero"

                Case "1482" : Return "Código de Situação Tributária do PIS Inválido (diferente de 03)"
                Case "1483" : Return "Qtde Vendida do item (N) não é maior ou igual a zero"
                Case "1484" : Return "Alíquota do PIS em R$ do item (N) não é maior ou igual a zero"

                Case "1486" : Return "Código de Situação Tributária do PIS Inválido (diferente de 04, 06, 07, 08 e 09)"
                Case "1487" : Return "Código de Situação Tributária do PIS inválido (diferente de 49)"
                Case "1488" : Return "Código de Situação Tributária do PIS Inválido (diferente de 99)"

                Case "1479" : Return "Base de cálculo do PIS do item (N) inválido"
                Case "1480" : Return "Alíquota do PIS do item (N) inválido"

                Case "1483" : Return "Qtde Vendida do item (N) inválido"
                Case "1484" : Return "Alíquota do PIS em R$ do item (N) inválido"
                Case "1479" : Return "Base de cálculo do PIS do item (N) inválido"
                Case "1480" : Return "Alíquota do PIS do item (N) inválida"

                Case "1483" : Return "Qtde Vendida do item (N) inválida"

                Case "1484" : Return "Alíquota do PIS em R$ do item (N) inválida"
                Case "1490" : Return "Código de Situação Tributária da COFINS Inválido (diferente de 01, 02 e 05)"
                Case "1491" : Return "Base de cálculo do COFINS do item (N) inválido"
                Case "1492" : Return "Alíquota da COFINS do item (N) não é maior ou igual a zero"
                Case "1494" : Return "Código de Situação Tributária da COFINS Inválido (diferente de 03)"
                Case "1483" : Return "Qtde Vendida do item (N) não é maior ou igual a zero"
                Case "1496" : Return "Alíquota da COFINS em R$ do item (N) não é maior ou igual a zero"
                Case "1498" : Return "Código de Situação Tributária da COFINS Inválido (diferente de 04, 06, 07, 08 e 09)"
                Case "1499" : Return "Código de Situação Tributária da COFINS Inválido (diferente de 49)"
                Case "1500" : Return "Código de Situação Tributária da COFINS Inválido (diferente de 99)"
                Case "1491" : Return "Base de cálculo da COFINS do item (N) inválido"
                Case "1492" : Return "Alíquota da COFINS do item (N) não é maior ou igual a zero"

                Case "1483" : Return "Qtde Vendida do item (N) não é maior ou igual a zero"

                Case "1496" : Return "Alíquota da COFINS em R$ do item (N) não é maior ou igual a zero"
                Case "1491" : Return "Base de cálculo da COFINS do item (N) inválido"
                Case "1492" : Return "Alíquota da COFINS do item (N) não é maior ou igual a zero"

                Case "1483" : Return "Qtde Vendida do item (N) não é maior ou igual a zero"
                Case "1496" : Return "Alíquota da COFINS em R$ do item (N) não é maior ou igual a zero"
                Case "1501" : Return "Operação com tributação de ISSQN sem informar a Inscrição Municipal"

                Case "1503" : Return "Valor das deduções para o ISSQN do item (N) não é maior ou igual a zero"

                Case "1505" : Return "Alíquota efetiva do ISSQN do item (N) não é maior ou igual a 2,00 (2%) e menor ou igual a 5,00 (5%)"
                Case "1287" : Return "Código Município do FG - ISSQN: dígito inválido. Exceto os códigos descritos no Anexo 2 que apresentam dígito inválido"
                Case "1509" : Return "Código municipal de Tributação do ISSQN do Item (N) em branco"
                Case "1510" : Return "Código de Natureza da Operação para ISSQN inválido"
                Case "1511" : Return "Indicador de Incentivo Fiscal do ISSQN do item (N) inválido (diferente de 1 e 2)"
                Case "1527" : Return "Código do Meio de Pagamento inválido"
                Case "1528" : Return "Valor do Meio de Pagamento inválido"
                Case "1408" : Return "Valor total do CF-e-SAT maior que o somatório dos valores de Meio de Pagamento empregados em seu pagamento"
                Case "1409" : Return "Valor total do CF-e-SAT supera o máximo permitido no arquivo de Parametrização de Uso"
                Case "1073" : Return "Valor de Desconto sobre total não é maior ou igual a zero"
                Case "1074" : Return "Valor de Acréscimo sobre total não é maior ou igual a zero"
                Case "1084" : Return "Erro Formatação do Certificado não é válido"
                Case "1085" : Return "Erro Assinatura do Aplicativo Comercial não confere com o registro do SAT"
                ' Unlike the other entries, this message appends the code itself, so "1998" gives
                ' the text ending with ": 1998".
                Case "1998" : Return "NÃO FOI POSSÍVEL LOCALIZAR O RETORNO DO SAT SEGUE O NUMERO DE ERRO: " & NumeroErroSat
            End Select
        Catch ex As Exception
            ' A failure returns readable text here rather than throwing to the caller.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns the layout version used in versaoDadosEnt. The device is queried only while the
    ''' cached value is empty; after one success, later calls return the cached value without
    ''' another query.
    ''' </summary>
    Function ObterVersaoSat() As String

        Try
            Dim RetornoSat As String = ""
            Dim MsgRetorno As String = ""
            Dim nSessionRandom As Integer

            ' A fresh session number is taken on every call, including when the cache is already
            ' set and the number goes unused.
            nSessionRandom = GeraNumeroSesssao()
            ' An empty VersaoLayout is the only condition that triggers the device query; a value
            ' set anywhere else is returned as it stands.
            If ConfiguracaoGeral.Sat.VersaoLayout = "" Then
                ' The status call returns a pointer to an ANSI string, which PtrToStringAnsi
                ' copies into a managed string on the next line.
                Dim IncioStatusOperacional = ConsultarStatusOperacional(nSessionRandom, CodigoAtivacaoSat)
                RetornoSat = Marshal.PtrToStringAnsi(IncioStatusOperacional)
                Dim VetorComandoServico() As String
                ' The status answer is pipe-separated, and the version is read from field index
                ' 19, the twentieth field. If fewer fields come back, that index throws and the
                ' Catch returns the still empty cache.
                VetorComandoServico = Split(RetornoSat, "|")
                If VetorComandoServico.Length > 0 Then
                    Dim VetorRetorno() As String
                    ' Example: a field "0.07" splits into "0" and "07". A field without a dot
                    ' yields one element, so VetorRetorno(1) throws and the Catch applies.
                    VetorRetorno = Split(VetorComandoServico(19), ".")
                    If VetorRetorno.Length > 0 Then
                        ' Only the first character of the integer part is kept, so "0.07" stays
                        ' "0.07" but "12.3" becomes "1.3". The result is stored before returning
                        ' so that later calls skip the device query.
                        ConfiguracaoGeral.Sat.VersaoLayout = Mid(VetorRetorno(0), 1, 1) & "." & VetorRetorno(1)
                        Return Mid(VetorRetorno(0), 1, 1) & "." & VetorRetorno(1)
                    Else
                        Return ConfiguracaoGeral.Sat.VersaoLayout
                    End If
                Else
                    Return ConfiguracaoGeral.Sat.VersaoLayout
                End If
            Else
                Return ConfiguracaoGeral.Sat.VersaoLayout
            End If

        Catch ex As Exception
            ' On any failure the cached value is returned, which is empty when the failure came
            ' from the first query.
            Return ConfiguracaoGeral.Sat.VersaoLayout
        End Try
    End Function

    ''' <summary>
    ''' Opens the document but closes neither CFe nor infCFe; the caller must append ide, emit and
    ''' the remaining blocks, then the closing tags. If the version lookup fails, versaoDadosEnt is
    ''' written empty.
    ''' </summary>
    Function XmlCabecalho() As String
        Try
            'Variaveis locais para armazenamentos de informações para montagem do xml
            Dim NomeXml As String
            'Montagem do cabecalho do xml de envio do Sat
            NomeXml = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
            NomeXml = NomeXml & "<CFe>" & vbCrLf
            ' ObterVersaoSat runs here, so the first header built in a session of the program may
            ' trigger the device status query.
            NomeXml = NomeXml & "<infCFe versaoDadosEnt=""" & ObterVersaoSat() & """>" & vbCrLf

            Return NomeXml

        Catch ex As Exception
            ' The exception message is returned in place of XML, so a caller concatenating
            ' fragments will embed that text in the document.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Builds the ide block with the software house CNPJ, the application signature and the
    ''' register number.
    ''' </summary>
    Function XmlideIdentificacao(ByVal NumeroCaixaSat As String) As String
        Try
            'Variaveis locais para armazenamentos de informações para montagem do xml
            Dim NomeXml As String
            NomeXml = ""
            ' In homologation the block carries fixed literal CNPJ and signAC values; in
            ' production they come from CnpjDesenvolvedor and ChaveLiberacaoSat.
            If SatemHomologacao Then
                NomeXml = "<ide>" & vbCrLf
                If ConfiguracaoGeral.Sat.SatModeloHomologa = "TANCA" Then
                    NomeXml = NomeXml & "<CNPJ>16716114000172</CNPJ>" & vbCrLf
                    NomeXml = NomeXml & "<signAC>SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT</signAC>" & vbCrLf
                Else
                    NomeXml = NomeXml & "<CNPJ>16716114000172</CNPJ>" & vbCrLf
                    NomeXml = NomeXml & "<signAC>SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT</signAC>" & vbCrLf
                End If
                ' NumeroCaixaSat is inserted as given, without XML escaping or padding, so it must
                ' already be in the form the SAT expects.
                NomeXml = NomeXml & "<numeroCaixa>" & NumeroCaixaSat & "</numeroCaixa>" & vbCrLf
                NomeXml = NomeXml & "</ide>" & vbCrLf
            Else
                NomeXml = "<ide>" & vbCrLf
                NomeXml = NomeXml & "<CNPJ>" & CnpjDesenvolvedor & "</CNPJ>" & vbCrLf
                NomeXml = NomeXml & "<signAC>" & ChaveLiberacaoSat & "</signAC>" & vbCrLf
                NomeXml = NomeXml & "<numeroCaixa>" & NumeroCaixaSat & "</numeroCaixa>" & vbCrLf
                NomeXml = NomeXml & "</ide>" & vbCrLf
            End If

            Return NomeXml

        Catch ex As Exception
            ' As in the other builders, the exception message replaces the ide block in the
            ' returned text.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Builds the emit block. ModuloVenda, NumeroPedidoVenda and ValorServico are passed on to
    ''' SatVerificaServicoVenda only in the homologation branch; production output depends only on
    ''' the company fields.
    ''' </summary>
    Function XmlemitEmitente(ByVal ModuloVenda As String, ByVal NumeroPedidoVenda As String, ByVal ValorServico As String) As String
        Try
            'Variaveis locais para armazenamentos de informações para montagem do xml
            Dim NomeXml As String
            Dim VerifcaISSQN As Boolean
            NomeXml = ""
            If SatemHomologacao Then
                NomeXml = "<emit>" & vbCrLf
                ' The device model setting picks which fixed CNPJ and IE pair is sent for testing;
                ' the IM literal is the same in both.
                If ConfiguracaoGeral.Sat.SatModeloHomologa = "TANCA" Then
                    NomeXml = NomeXml & "<CNPJ>08723218000186</CNPJ>" & vbCrLf
                    NomeXml = NomeXml & "<IE>149626224113</IE>" & vbCrLf
                    NomeXml = NomeXml & "<IM>123123</IM>" & vbCrLf
                Else
                    NomeXml = NomeXml & "<CNPJ>61099008000141</CNPJ>" & vbCrLf
                    NomeXml = NomeXml & "<IE>111111111111</IE>" & vbCrLf
                    NomeXml = NomeXml & "<IM>123123</IM>" & vbCrLf
                End If
                ' Only when a municipal registration is set does the service check run for the
                ' order.
                If ImEmpresa <> "" Then
                    VerifcaISSQN = SatVerificaServicoVenda(NumeroPedidoVenda, ModuloVenda, ValorServico)
                    If VerifcaISSQN = True Then 'verifica se existe serviço no pedido 
                    End If

                End If
                ' indRatISSQN is written as S in both branches, whatever the order contains.
                NomeXml = NomeXml & "<indRatISSQN>S</indRatISSQN>" & vbCrLf
                NomeXml = NomeXml & "</emit>" & vbCrLf
            Else
                NomeXml = "<emit>" & vbCrLf
                ' Production values come straight from CnpjEmpresa and IeEmpresa without escaping
                ' or formatting, so they must already hold the digits the SAT expects.
                NomeXml = NomeXml & "<CNPJ>" & CnpjEmpresa & "</CNPJ>" & vbCrLf
                NomeXml = NomeXml & "<IE>" & IeEmpresa & "</IE>" & vbCrLf
                ' IM is left out entirely when ImEmpresa is empty rather than sent as an empty
                ' tag.
                If ImEmpresa <> "" Then
                    NomeXml = NomeXml & "<IM>" & ImEmpresa & "</IM>" & vbCrLf
                End If
                NomeXml = NomeXml & "<indRatISSQN>S</indRatISSQN>" & vbCrLf
                NomeXml = NomeXml & "</emit>" & vbCrLf
            End If



            Return NomeXml

        Catch ex As Exception
            ' Like the other builders, a failure returns the exception message instead of the emit
            ' block.
            Return ex.Message
        End Try

    End Function

End Module
