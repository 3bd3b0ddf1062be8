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

    Private Const Onde As String = " where excluido=0 and idloja=@p0 and arquivo=@p1 and gaveta=@p2 and pasta=@p3 and titulo=@p4"

    ''' <summary>True quando o título já está em uso na mesma pasta.</summary>
    Public Function verificatitulo() As Boolean
        Return ConsultaMysqlParametros("select id from gw_arquivo_digital_documento" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo).Rows.Count > 0
    End Function

    Public Sub AlteraNomeDocumento(ByVal novoTitulo As String)
        ConsultaMysqlParametros("update gw_arquivo_digital_documento set titulo=@p5,datahora=now(),codigo_operador=@p6,nome_operador=@p7" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo, novoTitulo, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Public Sub ExcluirDocumento()
        ConsultaMysqlParametros("update gw_arquivo_digital_documento set excluido=1,motivo_exclusao=@p5,datahora=now(),codigo_operador=@p6,nome_operador=@p7" & Onde, idLojaCadastro, nome_arquivo, nome_gaveta, nome_pasta, titulo, motivo_exclusao, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
