' Holds module-wide SAT settings, logging flags, a shared Random and a CRID table, plus helpers
' for device responses. Base64 payloads are decoded to UTF-8 text. A split sale is cancelled by
' finding the stored coupons under one base order number and cancelling each in id order through
' SatCancelarUltimaVenda. The first response that is not success is returned.
Partial Module mdl_sat
    Public CertificadoTipo, CertificadoProvedor, CertificadoContainer, CertificadoSenha As String
    Public GravaLogSat As Boolean = False
    Public StrNumeroCaixaLog As String = "0"
    Public SatemHomologacao As Boolean = False
    Public NumeroSessao As New Random
    Public CnpjDesenvolvedor As String = "00000000000000"
    Public CodigoAtivacaoSat, ChaveLiberacaoSat As String
    Public DadosCrid As New DataTable
    Function DecodificarBase64(ByVal Conteudo As String) As String
        Try
            Dim ConteudoRetorno As String
            Dim Decoder As String
            Decoder = Conteudo
            Dim byteconteudo As Byte() = Convert.FromBase64String(Decoder)
            ' The device's XML is UTF-8.
            ConteudoRetorno = System.Text.Encoding.UTF8.GetString(byteconteudo)
            Return ConteudoRetorno
        Catch ex As Exception
            ' Invalid Base64 yields the error description as the result instead of throwing.
            Return Err.Description
        End Try
    End Function
    Function SatCancelarUltimaVendaCupomDividido(Sessao As Integer, SenhaAtivacao As String, NumeroPedido As String, NumeroCaixaSat As String, SetorVenda As String) As String
        Try
            Dim DT As New DataTable
            Dim Resp As String = ""
            DT = RealizaConecaoMysqlDinamicaDataTable("select * from obvivik_cupom where idloja='" & Idloja & "' and numero_pedido_base='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(NumeroPedido, "")) & "' order by id asc", 1)
            If DT.Rows.Count > 0 Then
                For i As Integer = 0 To DT.Rows.Count - 1
                    ' Each child coupon gets a fresh session number rather than reusing Sessao.
                    Resp = SatCancelarUltimaVenda(CInt(GeraNumeroSesssao()), SenhaAtivacao, DT.Rows(i)("numero_pedido"), NumeroCaixaSat, SetorVenda)
                    ' Matching is by exact text, so coupons after a failed one are not attempted.
                    If Resp <> "Cupom cancelado com sucesso + conteúdo CF-e SAT cancelado." Then
                        Return Resp
                    End If
                Next
                Return "Cupom cancelado com sucesso + conteúdo CF-e SAT cancelado."
            Else
                ' With no split rows, the order number itself is cancelled under the caller's
                ' session.
                Return SatCancelarUltimaVenda(Sessao, SenhaAtivacao, NumeroPedido, NumeroCaixaSat, SetorVenda)
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
End Module
