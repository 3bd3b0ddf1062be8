Imports Xunit

''' <summary>One request per job of ObviVik, through ChecagemSolicitacao to its answer.</summary>
Public Class TrabalhosTests
    <Theory>
    <InlineData("PROGRAMA ABERTO", "ABERTO")>
    <InlineData("GERENCIADOR ATIVO", "ATIVO")>
    <InlineData("SOLICITACAO QUALQUER", "ERRO PARAMETRO NAO DEFINIDO NA REQUISICAO")>
    Public Sub Respostas_fixas(solicitacao As String, esperado As String)
        Assert.Equal(esperado, Gerenciador.Pede(solicitacao))
    End Sub
End Class
