' Stands in for the slip files of the maker's GwFinanceiro.Financeiro: the remittance file written for the chosen
' accounts and the bank's return file read back, in the Itaú CNAB 400 layout (one 400-character record per line).
Imports System.Text

Namespace GwFinanceiro

    Partial Public Class Financeiro

        ' Writes CB<ddMM><nn>.REM into pasta with the accounts ids ("12,15") of the first account's bank; the others,
        ' and accounts without a bank, are left out and told in ocorrencia. marcarEnviadas notes them as sent (boleto_remessa=1).
        Public Sub SetBoletoEmissao(idLoja As Long, ids As String, marcarEnviadas As Boolean, pasta As String)
            ocorrencia = ""
            Dim contas = Consulta("select c.*,b.id as banco_id,b.agencia,b.conta as banco_conta,b.digito_verificador,b.nome_cedente,b.carteira," &
                "cl.cpf,cl.endereco,cl.bairro,cl.cep,cl.cidade,cl.uf from gw_financeiro_contas c left join gw_banco b on b.id=c.id_banco" &
                " left join gw_clientes cl on cl.id=c.codigo_credordevedor where c.excluido=0 and c.idloja=@p0 and find_in_set(c.id,@p1) order by c.id", idLoja, ids)
            Dim banco = contas.Rows.Cast(Of DataRow).FirstOrDefault(Function(c) Not IsDBNull(c("banco_id")))
            Dim linhas As New List(Of String), enviadas As New List(Of Object)
            For Each c As DataRow In contas.Rows
                If banco Is Nothing OrElse Not banco("banco_id").Equals(c("banco_id")) Then
                    ocorrencia &= "Conta nº " & c("id").ToString & ": " & If(IsDBNull(c("banco_id")), "sem banco cadastrado", "de outro banco") & vbNewLine
                    Continue For
                End If
                If linhas.Count = 0 Then linhas.Add(Registro("0", "1", "REMESSA", "01", T("COBRANCA", 15), N(banco("agencia"), 4), "00", N(banco("banco_conta"), 5),
                    N(banco("digito_verificador"), 1), T("", 8), T(banco("nome_cedente"), 30), "341", T("BANCO ITAU SA", 15), Date.Now.ToString("ddMMyy"), T("", 294)))
                Dim documento = Digitos(c("cpf"))
                linhas.Add(Registro("1", "02", N(c("empresa_cnpj"), 14), N(banco("agencia"), 4), "00", N(banco("banco_conta"), 5), N(banco("digito_verificador"), 1),
                    T("", 4), "0000", T(c("id"), 25), N(c("id"), 8), N(0, 13), N(banco("carteira"), 3), T("", 21), "I", Codigo(c("boleto_ocorrencia"), "01"),
                    T(c("id"), 10), Data(c("data_vencimento")), Valor(c("liquido")), "341", N(0, 5), "01", "N", Data(c("data_emissao")),
                    Codigo(c("boleto_instrucao1"), "00"), Codigo(c("boleto_instrucao2"), "00"), Valor(0), "000000", Valor(0), Valor(0), Valor(0),
                    If(documento.Length > 11, "02", "01"), N(documento, 14), T(c("sobrenome_razao"), 30), T("", 10), T(c("endereco"), 40), T(c("bairro"), 12),
                    N(c("cep"), 8), T(c("cidade"), 15), T(c("uf"), 2), T("", 30), T("", 4), "000000", "00", " "))
                enviadas.Add(c("id"))
            Next
            If linhas.Count = 0 Then Throw New InvalidOperationException("Nenhuma conta com banco para gerar a remessa." & vbNewLine & ocorrencia)
            linhas.Add(Registro("9", T("", 393)))
            Dim numero = 1
            While File.Exists(Path.Combine(pasta, "CB" & Date.Now.ToString("ddMM") & numero.ToString("00") & ".REM"))
                numero += 1
            End While
            File.WriteAllText(Path.Combine(pasta, "CB" & Date.Now.ToString("ddMM") & numero.ToString("00") & ".REM"),
                String.Join(vbCrLf, linhas.Select(Function(l, i) l & (i + 1).ToString("000000"))) & vbCrLf, Encoding.ASCII)
            If marcarEnviadas Then
                Dim operador = If(_registrarOperador AndAlso _codigoOperador > 0, ",codigo_operador=@p2,nome_operador=@p3", "")
                Consulta("update gw_financeiro_contas set boleto_remessa=1" & operador & " where idloja=@p0 and find_in_set(id,@p1)", idLoja, String.Join(",", enviadas), _codigoOperador, _nomeOperador)
            End If
        End Sub

        ' The slips of a return file: one row per detail record, with the account's state in evrafen (PENDENTE, BAIXADA or
        ' NÃO ENCONTRADA). carteira, when given, keeps only that wallet's records.
        Public Function LerArquivoRetorno(idLoja As Long, arquivo As String, carteira As String) As DataTable
            ocorrencia = ""
            Dim tabela As New DataTable
            For Each coluna In {"seu_numero", "razao_social", "status", "descricao_ocorrencia", "carteira"}
                tabela.Columns.Add(coluna)
            Next
            For Each coluna In {"valor_documento", "desconto", "outros_debitos", "outros_creditos", "valor_iof", "abatimento", "despesas_cobranca", "mora_juros", "valor_recebido"}
                tabela.Columns.Add(coluna, GetType(Decimal))
            Next
            tabela.Columns.Add("data_credito", GetType(Date))
            Dim linhas = File.ReadAllLines(arquivo, Encoding.ASCII)
            If linhas.Length = 0 OrElse Not linhas(0).StartsWith("02RETORNO") Then
                ocorrencia = "O arquivo " & Path.GetFileName(arquivo) & " não é um arquivo de retorno CNAB 400."
                Return tabela
            End If
            For Each l In linhas.Where(Function(x) x.Length >= 400 AndAlso x.StartsWith("1"))
                If carteira <> "" AndAlso Mid(l, 83, 3) <> carteira Then Continue For
                Dim seuNumero = Mid(l, 117, 10).Trim
                Dim conta = Consulta("select compensado from gw_financeiro_contas where excluido=0 and idloja=@p0 and id=@p1", idLoja, Val(seuNumero))
                Dim status = If(conta.Rows.Count = 0, "NÃO ENCONTRADA", If(CBool(conta.Rows(0)("compensado")), "BAIXADA", "PENDENTE"))
                If conta.Rows.Count = 0 Then ocorrencia &= "Conta nº " & seuNumero & " não encontrada." & vbNewLine
                Dim credito As Object = DBNull.Value
                If Mid(l, 296, 6) <> "000000" AndAlso Mid(l, 296, 6).Trim <> "" Then credito = Date.ParseExact(Mid(l, 296, 6), "ddMMyy", Globalization.CultureInfo.InvariantCulture)
                tabela.Rows.Add(seuNumero, Mid(l, 325, 30).Trim, status, Mid(l, 109, 2) & " - " & DescricaoOcorrencia(Mid(l, 109, 2)), Mid(l, 83, 3),
                    V(l, 153), V(l, 241), 0D, V(l, 280), V(l, 215), V(l, 228), V(l, 176), V(l, 267), V(l, 254), credito)
            Next
            Return tabela
        End Function

        Private Shared Function DescricaoOcorrencia(codigo As String) As String
            Select Case codigo
                Case "02" : Return "ENTRADA CONFIRMADA"
                Case "03" : Return "ENTRADA REJEITADA"
                Case "06" : Return "LIQUIDAÇÃO NORMAL"
                Case "07" : Return "LIQUIDAÇÃO PARCIAL"
                Case "08" : Return "LIQUIDAÇÃO EM CARTÓRIO"
                Case "09" : Return "BAIXA SIMPLES"
                Case "10" : Return "BAIXA POR TER SIDO LIQUIDADO"
                Case "47" : Return "LIQUIDAÇÃO ANTECIPADA"
                Case Else : Return "OCORRÊNCIA " & codigo
            End Select
        End Function

        ' A 13-digit amount with two decimals at a 1-based position.
        Private Shared Function V(linha As String, posicao As Integer) As Decimal
            Return CDec(Val(Mid(linha, posicao, 13))) / 100
        End Function

        Private Shared Function Registro(ParamArray campos() As String) As String
            Dim texto = String.Concat(campos)
            If texto.Length <> 394 Then Throw New InvalidOperationException("Registro CNAB com " & texto.Length & " posições.")
            Return texto
        End Function

        ' Text: upper case without accents, cut or filled with blanks to the size.
        Private Shared Function T(valor As Object, tamanho As Integer) As String
            Dim texto = If(IsDBNull(valor) OrElse valor Is Nothing, "", valor.ToString).Normalize(NormalizationForm.FormD)
            texto = New String(texto.Where(Function(ch) AscW(ch) < 128).ToArray).ToUpperInvariant
            Return texto.PadRight(tamanho).Substring(0, tamanho)
        End Function

        ' Number: its digits, zeros on the left, the rightmost ones kept.
        Private Shared Function N(valor As Object, tamanho As Integer) As String
            Dim texto = Digitos(valor).PadLeft(tamanho, "0"c)
            Return texto.Substring(texto.Length - tamanho)
        End Function

        Private Shared Function Digitos(valor As Object) As String
            Return New String(If(IsDBNull(valor) OrElse valor Is Nothing, "", valor.ToString).Where(Function(ch) Char.IsDigit(ch)).ToArray)
        End Function

        Private Shared Function Valor(quantia As Object) As String
            Return N(Math.Round(If(IsDBNull(quantia), 0D, CDec(quantia)) * 100).ToString("0"), 13)
        End Function

        Private Shared Function Data(dia As Object) As String
            Return If(IsDBNull(dia) OrElse Not IsDate(dia), "000000", CDate(dia).ToString("ddMMyy"))
        End Function

        ' The code at the start of an occurrence or instruction chosen on screen ("06 - ..." gives "06").
        Private Shared Function Codigo(escolha As Object, padrao As String) As String
            Dim texto = If(IsDBNull(escolha), "", escolha.ToString.Trim)
            Return If(texto.Length >= 2 AndAlso Char.IsDigit(texto(0)) AndAlso Char.IsDigit(texto(1)), texto.Substring(0, 2), padrao)
        End Function

    End Class

End Namespace
