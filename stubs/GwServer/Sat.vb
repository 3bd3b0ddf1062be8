' Stands in for the pages Gwfuncoes/sat/requisicao.php and resposta.php: MeltaNo's request goes into ObviVikReq<N>.ini,
' which ObviVik's timer (ChecagemSolicitacao) reads, and ObviVik's answer in ObviVikResp<N>.ini goes back to MeltaNo.
Partial Module GwServer
    ' Query keys MeltaNo sends and the INI keys ObviVik reads, section [NumeroCaixa<N>].
    Private ReadOnly CamposRequisicao As String(,) = {
        {"numero_caixa", "NUMERO CAIXA"}, {"numero_pedido", "NUMERO PEDIDO"}, {"codigo_operador", "CODIGO OPERADOR"},
        {"nome_operador", "NOME OPERADOR"}, {"setor_venda", "SETOR VENDA"}, {"servico", "VALOR SERVICO"},
        {"novo_codigo", "NOVO CODIGO"}, {"sessao", "SESSAO"}, {"codigo_ativacao", "CODIGO ATIVACAO"}, {"solicitacao", "SOLICITACAO"}}

    Private Function Requisicao(ctx As Pedido) As XElement
        Dim caixa = Q(ctx, "numero_caixa")
        Dim arquivo = Path.Combine(PastaSat, "ObviVikReq" & CInt(Val(caixa)) & ".ini")
        Dim linhas = IniLe(arquivo)
        For i = 0 To CamposRequisicao.GetUpperBound(0)
            IniGrava(linhas, "NumeroCaixa" & CInt(Val(caixa)), CamposRequisicao(i, 1), Q(ctx, CamposRequisicao(i, 0)))
        Next
        File.WriteAllLines(arquivo, linhas)
        Return RespostaCaixa(caixa, "OK")
    End Function

    ' The answer is handed over once: read, then blanked, so that the next request waits for its own answer.
    Private Function Resposta(caixa As String) As XElement
        Dim arquivo = Path.Combine(PastaSat, "ObviVikResp" & CInt(Val(caixa)) & ".ini")
        Dim linhas = IniLe(arquivo)
        Dim msg = IniValor(linhas, "NumeroCaixa" & CInt(Val(caixa)), "msg")
        If msg <> "" Then
            IniGrava(linhas, "NumeroCaixa" & CInt(Val(caixa)), "msg", "")
            File.WriteAllLines(arquivo, linhas)
        End If
        Return RespostaCaixa(caixa, msg)
    End Function

    ' The layout MeltaNo's SatOperacoes reads: /geral/numero_caixa<N>/msg.
    Private Function RespostaCaixa(caixa As String, msg As String) As XElement
        Return New XElement("geral", New XElement("numero_caixa" & caixa, New XElement("msg", msg)))
    End Function

    Private Function IniLe(arquivo As String) As List(Of String)
        Return If(File.Exists(arquivo), File.ReadAllLines(arquivo).ToList, New List(Of String))
    End Function

    ' Sections and keys match whatever their case, as GetPrivateProfileString does. Returns the key's line or -1, and in
    ' fim the line after the section's last entry (-1 when the section is missing).
    Private Function IniProcura(linhas As List(Of String), secao As String, chave As String, ByRef fim As Integer) As Integer
        Dim dentro = False
        fim = -1
        For i = 0 To linhas.Count - 1
            Dim linha = linhas(i).Trim
            If linha.StartsWith("[") Then
                dentro = String.Equals(linha.Trim("["c, "]"c).Trim, secao, StringComparison.OrdinalIgnoreCase)
                If dentro Then fim = i + 1
            ElseIf dentro AndAlso linha <> "" Then
                fim = i + 1
                Dim igual = linha.IndexOf("="c)
                If igual > 0 AndAlso String.Equals(linha.Substring(0, igual).Trim, chave, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

    ' One pair of enclosing quotes is dropped, as GetPrivateProfileString does (ObviVik writes msg="...").
    Private Function IniValor(linhas As List(Of String), secao As String, chave As String) As String
        Dim fim As Integer
        Dim i = IniProcura(linhas, secao, chave, fim)
        If i < 0 Then Return ""
        Dim valor = linhas(i).Substring(linhas(i).IndexOf("="c) + 1).Trim
        If valor.Length >= 2 AndAlso valor.StartsWith("""") AndAlso valor.EndsWith("""") Then valor = valor.Substring(1, valor.Length - 2)
        Return valor
    End Function

    Private Sub IniGrava(linhas As List(Of String), secao As String, chave As String, valor As String)
        Dim fim As Integer
        Dim i = IniProcura(linhas, secao, chave, fim)
        If i >= 0 Then
            linhas(i) = chave & "=" & valor
        ElseIf fim >= 0 Then
            linhas.Insert(fim, chave & "=" & valor)
        Else
            linhas.Add("[" & secao & "]")
            linhas.Add(chave & "=" & valor)
        End If
    End Sub
End Module
