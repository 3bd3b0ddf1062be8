''' <summary>
''' Documentos guardados no arquivo digital (gw_arquivo_digital_documento), por arquivo, gaveta, pasta e título.
''' </summary>
Public Class cls_insersao_arquivo_digital
    Public Property idLojaCadastro As String
    Public Property nome_arquivo As String = ""
    Public Property nome_gaveta As String = ""
    Public Property nome_pasta As String = ""
    Public Property titulo As String = ""
    Public Property motivo_exclusao As String = ""
    Public Property data_competencia As Date = Date.Today
    ''' <summary>Name of the document's PDF in the server's arquivodigital/(loja) folder.</summary>
    Public Property nome_documento As String = ""

    Private Const Onde As String = " where excluido=0 and idloja=@p0 and arquivo=@p1 and gaveta=@p2 and pasta=@p3 and titulo=@p4"

    ''' <summary>True quando o título já está em uso na mesma pasta.</summary>
    Public Function verificatitulo() As Boolean
        Return ConsultaMysqlParametros("select id from gw_arquivo_digital_documento" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo).Rows.Count > 0
    End Function

    Public Sub AlteraNomeDocumento(ByVal novoTitulo As String)
        ConsultaMysqlParametros("update gw_arquivo_digital_documento set titulo=@p5,datahora=now(),codigo_operador=@p6,nome_operador=@p7" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo, novoTitulo, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    ''' <summary>The next document number (gw_arquivo_digital_numero), one row kept a register and operator, as the contracts' numbers are.</summary>
    Public Function GeraNumeroDocumento() As Double
        ConsultaMysqlParametros("insert into gw_arquivo_digital_numero (numero_caixa,codigo_operador) values (@p0,@p1)", NumeroCaixa, CodigoUsuarioAbertura)
        Dim numero As Double = CDbl(ConsultaMysqlParametros("select max(id) from gw_arquivo_digital_numero where numero_caixa=@p0 and codigo_operador=@p1", NumeroCaixa, CodigoUsuarioAbertura).Rows(0)(0))
        ConsultaMysqlParametros("delete from gw_arquivo_digital_numero where id<@p0 and numero_caixa=@p1 and codigo_operador=@p2", numero, NumeroCaixa, CodigoUsuarioAbertura)
        Return numero
    End Function

    Public Sub GravaDocumento()
        ConsultaMysqlParametros("insert into gw_arquivo_digital_documento (idloja,arquivo,gaveta,pasta,titulo,data_competencia,nome_documento,datahora,codigo_operador,nome_operador) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,now(),@p7,@p8)",
                                idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo, data_competencia.Date, nome_documento, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    ''' <summary>
    ''' The store's documents as a tree, arquivo > gaveta > pasta > documento (Tipo 0 to 3; a drawer's own documents under it):
    ''' with periodoPor ("COMPETÊNCIA" or "INCLUSÃO"), those of that date from inicial to final; with criterioEm ("TÍTULO",
    ''' "ARQUIVO", "GAVETA" or "PASTA"), those whose field holds the criterion.
    ''' </summary>
    Public Function PesquisaDocumentos(periodoPor As String, inicial As Date, final As Date, criterioEm As String, criterio As String) As DataTable
        Dim arvore As New DataTable
        For Each coluna As String In {"idPrincipal", "idFilho", "Arquivo", "Data", "Operador", "NomeArquivo", "NomeGaveta", "NomePasta", "Titulo", "Documento"}
            arvore.Columns.Add(coluna, GetType(String))
        Next
        arvore.Columns.Add("Tipo", GetType(Integer))
        Dim sql As String = "select arquivo,gaveta,pasta,titulo,data_competencia,nome_documento,nome_operador from gw_arquivo_digital_documento where excluido=0 and idloja=@p0"
        If periodoPor <> "" Then sql &= " and date(" & If(periodoPor = "INCLUSÃO", "datahora", "data_competencia") & ") between @p1 and @p2"
        If criterioEm <> "" Then sql &= " and " & If(criterioEm = "ARQUIVO", "arquivo", If(criterioEm = "GAVETA", "gaveta", If(criterioEm = "PASTA", "pasta", "titulo"))) & " like @p3"
        Dim nos As New HashSet(Of String)
        For Each linha As DataRow In ConsultaMysqlParametros(sql & " order by arquivo,gaveta,pasta,titulo", idLojaCadastro, inicial.Date, final.Date, "%" & criterio & "%").Rows
            Dim nomes As String() = {linha("arquivo").ToString, linha("gaveta").ToString, linha("pasta").ToString}
            Dim pai As String = ""
            For nivel As Integer = 0 To 2
                If nomes(nivel) = "" Then Continue For
                Dim chave As String = String.Join("|", nomes.Take(nivel + 1))
                If nos.Add(chave) Then arvore.Rows.Add(chave, pai, nomes(nivel), "", "", nomes(0), If(nivel > 0, nomes(1), ""), If(nivel > 1, nomes(2), ""), "", "", nivel)
                pai = chave
            Next
            arvore.Rows.Add(pai & "|" & arvore.Rows.Count, pai, linha("titulo"), Format(linha("data_competencia"), "dd/MM/yyyy"), linha("nome_operador"), nomes(0), nomes(1), nomes(2), linha("titulo"), linha("nome_documento"), 3)
        Next
        Return arvore
    End Function

    Public Sub ExcluirDocumento()
        ConsultaMysqlParametros("update gw_arquivo_digital_documento set excluido=1,motivo_exclusao=@p5,datahora=now(),codigo_operador=@p6,nome_operador=@p7" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo, motivo_exclusao, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
