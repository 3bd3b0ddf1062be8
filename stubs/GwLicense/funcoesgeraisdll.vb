' Stand-in for the licence component GwLocation.funcoesgeraisdll (GwLicense.dll): it holds no licence and refuses every call.
Namespace GwLocation

    ''' <summary>
    ''' The licence data reader. There is no licence here: every read and write answers the text
    ''' the callers take for a missing licence.
    ''' </summary>
    Public Class funcoesgeraisdll

        Private Const LicencaNaoEncontrada As String = "Licença não encontrada!"

        Public Function ObtemDadosEmpresa(ByVal chave As String) As String
            Return LicencaNaoEncontrada
        End Function

        Public Function GravarDadosArquivoLic(ByVal chave As String, ByVal valor As String) As String
            Return LicencaNaoEncontrada
        End Function

        Public Function GravaEmpresasAtende() As String
            Return LicencaNaoEncontrada
        End Function

    End Class

End Namespace
