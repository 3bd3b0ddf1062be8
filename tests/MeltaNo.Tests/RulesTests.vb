Imports Xunit
Imports MeltaNo

''' <summary>The rules, branches and error paths the jobs rest on.</summary>
Public Class RulesTests

    ''' <summary>F4 on the counter sale with the given profile logged in; the manager's keypad is answered by the script.</summary>
    Private Function DescontoComPerfil(perfil As String, gerente As Action(Of frm_miniteclado)) As Decimal
        Dim tela = Balcao()
        LancaItem(tela, NovoProduto(10D), "2")
        Dim pedido = tela.lblnumeropedido.Caption
        If Valor("select id from gw_perfil where idloja=1 and perfil=@p0", perfil) Is Nothing Then Banco("insert into gw_perfil (idloja,perfil,excluido) values (1,@p0,0)", perfil)
        PerfildoOperadorLogado = perfil
        Try
            QuandoAbrir(gerente)
            QuandoAbrir(Of frm_desconto)(Sub(d)
                                             d.txtvalor.Text = "10"
                                             Tecla(d, Keys.F5)
                                         End Sub)
            Tecla(tela, Keys.F4)
            Return CDec(Valor("select sum(desconto) from gw_balcao_temp where numero_pedido=@p0 and excluido=0", pedido))
        Finally
            PerfildoOperadorLogado = "ADMINISTRADOR"
            Roteiros.Clear()
            tela.NovaVenda(True)
        End Try
    End Function

    <Fact>
    Public Sub DescontoNegadoAoPerfilSemPermissaoSemSenhaDoGerente()
        NaTela(Sub() Assert.Equal(0D, DescontoComPerfil("CAIXA TESTE", Sub(m) Tecla(m, Keys.Escape))))
    End Sub

    <Fact>
    Public Sub DescontoDoPerfilSemPermissaoLiberadoPelaSenhaDoGerente()
        NaTela(Sub() Assert.Equal(2D, DescontoComPerfil("CAIXA TESTE", Sub(m)
                                                                            Dim enter = m.SimpleButton7
                                                                            m.txtcodigo.Text = "1"
                                                                            enter.PerformClick()
                                                                            m.txtsenha.Text = "1"
                                                                            enter.PerformClick()
                                                                        End Sub)))
    End Sub

    <Fact>
    Public Sub CodigoDoGerenteCorrigidoPeloBackspace()
        NaTela(Sub()
                   Dim corrigido As String = Nothing
                   Assert.Equal(2D, DescontoComPerfil("CAIXA TESTE", Sub(m)
                                                                         m.txtcodigo.Text = "12"
                                                                         Tecla(m.txtcodigo, Keys.Back)
                                                                         corrigido = m.txtcodigo.Text
                                                                         m.SimpleButton7.PerformClick()
                                                                         m.txtsenha.Text = "1"
                                                                         m.SimpleButton7.PerformClick()
                                                                         If m.Visible Then Tecla(m, Keys.Escape)
                                                                     End Sub))
                   Assert.Equal("1", corrigido)
               End Sub)
    End Sub

    <Fact>
    Public Sub SenhaErradaDoGerenteNaoLibera()
        NaTela(Sub()
                   Assert.Equal(0D, DescontoComPerfil("CAIXA TESTE", Sub(m)
                                                                         m.txtcodigo.Text = "1"
                                                                         m.SimpleButton7.PerformClick()
                                                                         m.txtsenha.Text = "999"
                                                                         m.SimpleButton7.PerformClick()
                                                                         Tecla(m, Keys.Escape)
                                                                     End Sub))
                   Assert.Contains("Código ou Senha inválida!", Mensagens)
               End Sub)
    End Sub

    <Fact>
    Public Sub AcrescimoEmReaisSomaAoTotal()
        NaTela(Sub()
                   Dim tela = Balcao()
                   LancaItem(tela, NovoProduto(10D), "2")
                   QuandoAbrir(Of frm_desconto)(Sub(d)
                                                    d.optacrescimo.Checked = True
                                                    d.cmbopcao.Text = "R$"
                                                    d.txtvalor.Text = "3"
                                                    Tecla(d, Keys.F5)
                                                End Sub)
                   Tecla(tela, Keys.F4)
                   Assert.Equal("23,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub AcrescimoCadastradoSobreItemComDesconto()
        NaTela(Sub()
                   Dim tela = Balcao()
                   LancaItem(tela, NovoProduto(10D), "2")
                   Dim regra = "ACRESCIMO TESTE " & New Random().Next(99999)
                   Banco("insert into gw_caddesconto (idloja,descricao,porcentagem,tipo_desconto,todos,excluido) values (1,@p0,10,'ACRESCIMO','1',0)", regra)
                   ' The item already carries a discount of its own (not a manual one, which F4 clears).
                   Banco("update gw_balcao_temp set desconto=2,total=18 where numero_pedido=@p0 and excluido=0", tela.lblnumeropedido.Caption)
                   Try
                       QuandoAbrir(Of frm_desconto)(Sub(d)
                                                        Foca(d.GridView1, "Descrição", regra)
                                                        Tecla(d, Keys.F5)
                                                    End Sub)
                       Tecla(tela, Keys.F4)
                       Assert.Equal(19.8D, CDec(Valor("select sum(total) from gw_balcao_temp where numero_pedido=@p0 and excluido=0", tela.lblnumeropedido.Caption)))
                   Finally
                       Banco("delete from gw_caddesconto where descricao=@p0", regra)
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ServicoDaMesaSoNosProdutosQueCobram()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = (6000 + New Random().Next(999)).ToString
                   Dim comServico = NovoProduto(10D), semServico = NovoProduto(5D, "0")
                   Banco("update gw_configuracao set cobrar_servico='1',valor_servico=10,pizza_maiorpreco='1' where idloja=1")
                   ObtemConfiguracaoLoja()
                   ModuloBalcaoLicenca = "0"
                   Try
                       QuandoAbrir(Of frm_cartaomesa)(Sub(c)
                                                          c.txtcartao.Text = mesa
                                                          Tecla(c, Keys.F5)
                                                      End Sub)
                       tela.NovaVenda(False, True)
                       LancaItem(tela, comServico, "2")
                       LancaItem(tela, semServico, "1")
                       Assert.Equal(2D, CDec(Valor("select sum(servico) from gw_mov_mesas where mesa=@p0 and codigo_produto=@p1", mesa, comServico)))
                       Assert.Equal(0D, CDec(Valor("select sum(servico) from gw_mov_mesas where mesa=@p0 and codigo_produto=@p1", mesa, semServico)))
                       ' A pizza priced at its dearer flavour (40,00): 10% only on that flavour's half and the gap (25,00).
                       Dim calabresa = NovoProduto(40D), mussarela = NovoProduto(30D, "0")
                       Banco("update gw_produto set pizza=1 where codigo in (@p0,@p1)", calabresa, mussarela)
                       QuandoAbrir(Of frm_pizza)(Sub(p)
                                                     For Each sabor In {calabresa, mussarela}
                                                         p.txtcodigo.Text = sabor
                                                         Tecla(p.txtcodigo, Keys.Enter)
                                                     Next
                                                     Tecla(p, Keys.F5)
                                                 End Sub)
                       Tecla(tela, Keys.Divide)
                       Assert.Equal(2.5D, CDec(Valor("select sum(servico) from gw_mov_mesas where mesa=@p0 and codigo_produto in (@p1,@p2)", mesa, calabresa, mussarela)))
                   Finally
                       ModuloBalcaoLicenca = "1"
                       Banco("update gw_configuracao set cobrar_servico='0',valor_servico=0,pizza_maiorpreco='' where idloja=1")
                       ObtemConfiguracaoLoja()
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CodigoSemProdutoNaoLancaItem()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Mensagens.Clear()
                   LancaItem(tela, "99999999", "1")
                   Assert.Contains("Necessário informar o código do produto,operação cancelada!", Mensagens)
                   Assert.Null(Valor("select id from gw_balcao_temp where codigo_produto=99999999"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FracaoRecusadaEmProdutoVendidoPorUnidade()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(4D)
                   Mensagens.Clear()
                   LancaItem(tela, codigo, "1,5")
                   Assert.Contains("Este produto não aceita Fração,operação cancelada!", Mensagens)
                   Assert.Null(Valor("select id from gw_balcao_temp where codigo_produto=@p0", codigo))
               End Sub)
    End Sub

End Class
