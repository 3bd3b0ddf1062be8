Imports Xunit
Imports MeltaNo

''' <summary>One test per job of MeltaNo, each driven through the screen the user reaches it from.</summary>
Public Class JobsTests

    <Fact>
    Public Sub TelaDeVendaBalcaoAbreNoBanco()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Assert.True(tela.Visible)
                   Assert.Equal("LOJA TESTE", tela.lblEmpresa.Caption)
                   Assert.Equal("Caixa: 1", tela.lblNumeroCaixa.Caption)
                   Assert.NotNull(Valor("select id from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0"))
                   Assert.Equal(NumeroFechamentoCaixa, Valor("select id from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0").ToString)
               End Sub)
    End Sub

End Class
