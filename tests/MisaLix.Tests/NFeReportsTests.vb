Imports Xunit
Imports MisaLix

''' <summary>
''' NF-e, mailing, e-mail, support and reports behind the licence: each screen of the area opens from the
''' main screen's menu and loads its data; the jobs save, emit or print; then the rules those jobs rest on.
''' </summary>
Public Class NFeReportsTests

    <Theory>
    <InlineData("btnNFeConfig", "frm_nfe_config")>
    <InlineData("btnNFeEmissao", "frm_nfe_emissao")>
    <InlineData("btnNFeGestor", "frm_nfe_gestor")>
    <InlineData("btnMalaDiretaMenuNovo", "frm_mala_direta_novo")>
    <InlineData("BarButtonItem2", "frm_relatorio_cadperfil")>
    <InlineData("BarButtonItem10", "frm_relatorio_cadOperadores")>
    <InlineData("BarButtonItem15", "frm_relatorio_undCompraVenda")>
    <InlineData("BarButtonItem17", "frm_relatorio_servicoAtendimento")>
    <InlineData("BarButtonItem20", "frm_relatorio_cadBanco")>
    <InlineData("BarButtonItem23", "frm_relatorio_cadFornecedores")>
    <InlineData("BarButtonItem25", "frm_relatorio_cadProdutosVenda")>
    <InlineData("btncomissoes", "frm_relatorio_comissoes")>
    <InlineData("btndescontos", "frm_relatorio_descontos")>
    <InlineData("btncouvert", "frm_relatorio_couvert")>
    <InlineData("BarButtonItem22", "frm_relatorio_cupons")>
    <InlineData("BarButtonItem6", "frm_relatorio_vendas_produto")>
    <InlineData("btnProdutosNaoVendidos", "frm_rpt_produto_nao_vendido")>
    <InlineData("BarButtonItem49", "frm_relatorio_cortesia")>
    <InlineData("BarButtonItem60", "frm_relatorio_penduras")>
    <InlineData("BarButtonItem28", "frm_relatorio_vendascompras")>
    <InlineData("BarButtonItem41", "frm_relatorio_pontoesquilibrio")>
    <InlineData("BarButtonItem42", "frm_relatorio_markup")>
    <InlineData("BarButtonItem7", "frm_relatorio_histMesasFechadas")>
    <InlineData("BarButtonItem27", "frm_relatorio_histProdTransferido")>
    <InlineData("BarButtonItem29", "frm_relatorio_hitMesaCartaoReabertos")>
    <InlineData("BarButtonItem30", "frm_relatorio_histDescontoRealizado")>
    <InlineData("BarButtonItem46", "frm_relatorio_hitPagRetiradaCxa")>
    <InlineData("BarButtonItem47", "frm_relatorio_histTrocoextra")>
    <InlineData("BarButtonItem48", "frm_relatorio_histProdExcluido")>
    <InlineData("BarButtonItem76", "frm_relatorio_solicitacao_transferencia")>
    <InlineData("BarButtonItem96", "frm_relatorio_solicitacao_requisicao")>
    <InlineData("btnGerarRps", "frm_relatorio_fiscal")>
    Public Sub MenuAbreATelaDaArea(botao As String, tela As String)
        NaTela(Sub()
                   Mensagens.Clear()
                   Dim aberta = PeloMenu(botao, tela)
                   Assert.DoesNotContain(Mensagens, Function(m) m.Contains("Acesso insuficiente") OrElse m.Contains("erro"))
                   aberta.Close()
               End Sub)
    End Sub

    ''' <summary>GwServer on a free port of this machine (its requests and answers in sat, its files in www); porta gets the port.</summary>
    Friend Shared Function ServidorLocal(sat As String, www As String, ByRef porta As String) As Process
        Dim livre = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        livre.Start() : Dim numero = CType(livre.LocalEndpoint, Net.IPEndPoint).Port : livre.Stop()
        Dim servidor = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --porta {1} --www ""{2}"" --sat ""{3}""", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GwServer.exe"), numero, www, sat)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        servidor.StandardOutput.ReadLine()
        porta = numero.ToString
        Return servidor
    End Function

    ''' <summary>
    ''' Runs the job on the UI thread behind the licence with GwServer up on a free port, the program pointed at it; gives
    ''' the job the folders of the fiscal manager's requests and answers and of the server's files.
    ''' </summary>
    Private Shared Sub ComServidor(acao As Action(Of String, String))
        Dim sat = Pasta(), www = Pasta()
        Dim porta As String = ""
        Dim servidor = ServidorLocal(sat, www, porta)
        Try
            NaTela(Sub()
                       Inicia()
                       PortaWamp = porta
                       Try
                           acao(sat, www)
                       Finally
                           PortaWamp = "80"
                       End Try
                   End Sub)
        Finally
            servidor.Kill()
        End Try
    End Sub

    ''' <summary>Answers the next request to the fiscal manager as ObviVik does (msg, quoted, in its answer file, through its INI call); gives the request file.</summary>
    Private Shared Function Gerenciador(sat As String, resposta As String) As Task(Of String)
        Return Task.Run(Function()
                            Dim requisicao = IO.Path.Combine(sat, "ObviVikReq1.ini")
                            Dim limite = Now.AddSeconds(60)
                            While Not IO.File.Exists(requisicao) AndAlso Now < limite
                                Threading.Thread.Sleep(100)
                            End While
                            Kernel32.WritePrivateProfileString("NumeroCaixa1", "msg", """" & resposta & """", IO.Path.Combine(sat, "ObviVikResp1.ini"))
                            Return IO.File.ReadAllText(requisicao)
                        End Function)
    End Function

    Private Shared Sub Nota(controle As Integer, chave As String)
        Banco("insert into gw_nota_identificacao (idloja,numero_controle,numero_nota,numero_serie,numero_orcamento,natureza_operacao,data_emissao,datahora,finalizado,gerada,chnfe,caminho_provedor) values (1,@p0,@p0,1,0,'VENDA',curdate(),now(),0,0,@p1,'NFe/1')", controle, chave)
        Banco("insert into gw_nota_destinatario (idloja,numero_controle,codigo_destinario,setor_cadastro,nome_fantasia,razao_social,cnpj_cpf,inscricao_estadual) values (1,@p0,0,'CLIENTES','CLIENTE NFE','CLIENTE NFE LTDA','11222333000181','')", controle)
        Banco("insert into gw_nota_totais (idloja,numero_controle,vnf,vprod) values (1,@p0,100,100)", controle)
        Banco("insert into gw_nota_produto (idloja,numero_controle,codigo_produto,descricao,qtd,valor_unitario,total,finalizado) values (1,@p0,1,'PRODUTO NFE',1,100,100,0)", controle)
    End Sub

    Private Shared Sub ApagaNota(controle As Integer)
        For Each tabela In {"gw_nota_identificacao", "gw_nota_destinatario", "gw_nota_totais", "gw_nota_produto"}
            Banco("delete from " & tabela & " where idloja=1 and numero_controle=@p0", controle)
        Next
    End Sub

    Private Shared Function Pasta() As String
        Dim caminho = IO.Path.Combine(IO.Path.GetTempPath(), "MisaLix.NFe." & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(caminho)
        Return caminho
    End Function

    <Fact>
    Public Sub ConfiguracaoDaNFeGravaERecusaSequenciaEmUso()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnNFeConfig", "frm_nfe_config"), frm_nfe_config)
                       tela.cmbModulo.Text = "ATIVO" : tela.cmbAmbiente.Text = "HOMOLOGAÇÃO" : tela.cmbVersaoNFe.Text = "3.01"
                       tela.txtNumeroNFe.Text = "990010" : tela.txtNFeSerie.Text = "9"
                       tela.btnGravar.PerformClick()
                       Espera()
                       Dim linha = Banco("select ativo,numero_nota,numero_serie from gw_nota_configuracao where idloja=1 and ambiente='HOMOLOGAÇÃO'").Rows(0)
                       Assert.Equal(990010, CInt(linha("numero_nota")))
                       Assert.Equal(1, CInt(linha("ativo")))
                       Assert.Contains(CType(tela.grdControlNfe.DataSource, DataTable).AsEnumerable(), Function(r) r("Próximo Numero").ToString = "990010")
                       Nota(990010, "")
                       Banco("update gw_nota_identificacao set numero_serie=9 where numero_controle=990010")
                       Mensagens.Clear()
                       tela.btnGravar.PerformClick()
                       Espera()
                       Assert.Contains("Esta sequência já esta em uso,operação cancelada!", Mensagens)
                       tela.Close()
                   Finally
                       Banco("delete from gw_nota_configuracao where idloja=1")
                       ApagaNota(990010)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NotaPendenteEmitidaPeloGerenciadorFiscal()
        ComServidor(Sub(sat, www)
                        Nota(990020, "")
                        Try
                            Dim tela = DirectCast(PeloMenu("btnNFeEmissao", "frm_nfe_emissao"), frm_nfe_emissao)
                            Dim pendentes = CType(tela.grdControlNfePendete.DataSource, DataTable)
                            tela.grdViewNfePendente.FocusedRowHandle = pendentes.Rows.IndexOf(pendentes.Select("[Nº Ctrl]=990020")(0))
                            tela.CarregaNfePendenteLancamento()
                            Assert.Equal("990020", tela.lblNumeroControle.Text)
                            Dim requisicao = Gerenciador(sat, "OK")
                            Mensagens.Clear() : Respostas.Enqueue("Yes")
                            tela.btnGerarNota.PerformClick()
                            Espera()
                            Assert.Contains("Nota fiscal emitida com sucesso!", Mensagens)
                            Assert.Contains("SOLICITACAO=EMISSAO NFE", requisicao.Result)
                            Assert.Contains("NUMERO PEDIDO=990020", requisicao.Result)
                            Assert.Equal(1, CInt(Valor("select gerada from gw_nota_identificacao where idloja=1 and numero_controle=990020")))
                            Assert.Equal(1, CInt(Valor("select finalizado from gw_nota_produto where idloja=1 and numero_controle=990020")))
                            tela.Close()
                        Finally
                            ApagaNota(990020)
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub RecusaDoGerenciadorDeixaANotaPendente()
        ComServidor(Sub(sat, www)
                        Nota(990030, "")
                        Try
                            Dim tela = DirectCast(PeloMenu("btnNFeEmissao", "frm_nfe_emissao"), frm_nfe_emissao)
                            tela.lblNumeroControle.Text = "990030"
                            Dim requisicao = Gerenciador(sat, "Rejeição: Falha no Schema XML do lote de NFe")
                            Mensagens.Clear() : Respostas.Enqueue("Yes")
                            tela.btnGerarNota.PerformClick()
                            Espera()
                            requisicao.Wait()
                            Assert.Contains("Rejeição: Falha no Schema XML do lote de NFe", Mensagens)
                            Assert.Equal("Rejeição: Falha no Schema XML do lote de NFe", tela.lblOcorrencia.Text)
                            Assert.Equal(0, CInt(Valor("select gerada from gw_nota_identificacao where idloja=1 and numero_controle=990030")))
                            tela.Close()
                        Finally
                            ApagaNota(990030)
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' A note typed on the Lançamento page: the customer and then a product by their codes in the page's boxes (the
    ''' product brings its fiscal group and price) and a quantity; the product saved enters the note, which the fiscal
    ''' manager then emits.
    ''' </summary>
    <Fact>
    Public Sub ProdutoDigitadoPeloCodigoEntraNaNotaEmitida()
        ComServidor(Sub(sat, www)
                        Banco("insert into gw_nota_configuracao (idloja,ambiente,ativo,numero_nota,numero_serie,natureza_operacao,versao) values (1,'HOMOLOGAÇÃO',1,990060,1,'VENDA','3.10')")
                        Banco("insert into gw_regime_tributario (idloja,regime_tributario,excluido) values (1,'SIMPLES NACIONAL',0)")
                        Banco("insert into gw_cadastro_municipio (codigo,municipio,uf) values (3550308,'SAO PAULO','SP')")
                        Banco("insert into gw_clientes (id,idloja,nome,sobrenome,cpf,uf,cidade,endereco,numero,numeroentrega,bairro,cep,dddfixo,telefone,indicador_ie,email,excluido) " &
                              "values (990060,1,'CLIENTE DIGITADO','CLIENTE DIGITADO LTDA','11222333000181','SP','SAO PAULO','RUA B','20','20','CENTRO','01001000','11','33334444','9','cliente@digitado.test',0)")
                        Banco("insert into gw_produto (idloja,codigo,descricao,und_venda,und_compra,valor_venda,fator_conversao,grupo_fiscal_nfe,origem_produto,codigo_ncm,ipi_codigoenquadramento,gw_bilheteiro,gw_checkout,gw_ecommerce,gw_modulo_gerencial,gw_nfe,produto_motado,excluido) " &
                              "values (1,990060,'PRODUTO DIGITADO','UN','UN',12.5,1,'GRUPO NFE DIGITADO','0 - NACIONAL','99999960','999','0','0','0','0','1','0',0)")
                        Banco("insert into gw_ncm_ibpt (ncm,descricao,excluido) values ('99999960','NCM DIGITADO',0)")
                        Banco("insert into gw_cfop (cfop,descricao,excluido) values ('5998','CFOP DIGITADO',0)")
                        Banco("insert into gw_produto_imposto (idloja,categoria,modelo,uf_origem,uf_destino,cfop_dentro,grupo_icms,grupo_pis,grupo_cofins,excluido) values (1,'GRUPO NFE DIGITADO','NFE','SAO PAULO','SAO PAULO','5998',@p0,@p1,@p1,0)",
                              "102=Tributada pelo Simples Nacional sem permissão de crédito", "07=Operação Isenta da Contribuição")
                        Try
                            Dim tela = DirectCast(PeloMenu("btnNFeEmissao", "frm_nfe_emissao"), frm_nfe_emissao)
                            tela.XtraTabControl1.SelectedTabPage = tela.aba_Lancamento
                            Digita(tela.txtCodigoDestinatario, "990060")
                            Digita(tela.txtCodigoProduto, "990060")
                            Assert.True(Visto(tela.cmbGrupoFiscal), "cmbGrupoFiscal: caixa coberta")
                            Assert.Equal({"GRUPO NFE DIGITADO", "5998", "12,50"}, {tela.cmbGrupoFiscal.Text, tela.lblCfop.Text, tela.txtValorUnitario.Text})
                            Digita(tela.txtQtd, "2")
                            Mensagens.Clear()
                            tela.btnSalvaProdutoForm.PerformClick()
                            Dim controle = tela.lblNumeroControle.Text
                            Assert.True(IsNumeric(controle), String.Join(" | ", Mensagens))
                            Assert.Equal(25D, CDec(Valor("select total from gw_nota_produto where idloja=1 and numero_controle=@p0 and codigo_produto=990060", controle)))
                            Dim requisicao = Gerenciador(sat, "OK")
                            Respostas.Enqueue("Yes")
                            tela.btnGerarNota.PerformClick()
                            Espera()
                            Assert.Contains("Nota fiscal emitida com sucesso!", Mensagens)
                            Assert.Contains("NUMERO PEDIDO=" & controle, requisicao.Result)
                            tela.Close()
                        Finally
                            Banco("delete from gw_nota_configuracao where idloja=1")
                            Banco("delete from gw_regime_tributario where idloja=1")
                            Banco("delete from gw_clientes where id=990060")
                            Banco("delete from gw_cadastro_municipio where codigo=3550308")
                            Banco("delete from gw_produto where codigo=990060")
                            Banco("delete from gw_produto_imposto where categoria='GRUPO NFE DIGITADO'")
                            Banco("delete from gw_ncm_ibpt where ncm='99999960'")
                            Banco("delete from gw_cfop where cfop='5998'")
                            For Each numero In Banco("select distinct numero_controle from gw_nota_produto where codigo_produto=990060").AsEnumerable().Select(Function(r) r(0)).ToList()
                                For Each tabela In Banco("select table_name from information_schema.columns where table_schema=database() and column_name='numero_controle' and table_name like 'gw_nota%'").AsEnumerable()
                                    Banco("delete from " & tabela(0).ToString & " where idloja=1 and numero_controle=@p0", numero)
                                Next
                            Next
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClienteSemNumeroDeEntregaPassaComoDestinatario()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_cadastro_municipio (codigo,municipio,uf) values (3550308,'SAO PAULO','SP')")
                   Banco("insert into gw_clientes (id,idloja,nome,sobrenome,cpf,uf,cidade,endereco,numero,numeroentrega,bairro,cep,dddfixo,telefone,indicador_ie,email,excluido) " &
                         "values (990070,1,'CLIENTE SEM ENTREGA','CLIENTE SEM ENTREGA LTDA','11222333000181','SP','SAO PAULO','RUA B','20','','CENTRO','01001000','11','33334444','9','cliente@entrega.test',0)")
                   Try
                       Dim destinatario As New cls_destinatario With {.SetorCadastro = SetorCadastro.CLIENTES, .CodigoDestinatario = 990070, .IdLojaCadastro = 1}
                       destinatario.ValidaDadosDestinatario()
                       Assert.Equal("", destinatario.Ocorrencia)
                   Finally
                       Banco("delete from gw_clientes where id=990070")
                       Banco("delete from gw_cadastro_municipio where codigo=3550308")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BaseDaSubstituicaoSaiReduzidaPeloPRedBCST()
        NaTela(Sub()
                   Inicia()
                   Try
                       Dim icms70 As New cls_ICMS70 With {.IdLojaCadastro = 1, .NumeroControle = 990080, .CodigoProduto = 990080, .DataEmissao = Today, .ValorBC = 100, .pRedBC = "0", .pICMS = "18", .pMVAST = "40", .pRedBCST = "10", .pICMSST = "18"}
                       icms70.GravaImposto()
                       Dim sn201 As New cls_ICMSSN201 With {.IdLojaCadastro = 1, .NumeroControle = 990081, .CodigoProduto = 990081, .DataEmissao = Today, .ValorBC = 100, .pCredSN = "0", .pMVAST = "40", .pRedBCST = "10", .pICMSST = "18"}
                       sn201.GravaImposto()
                       ' 100 plus 40% is 140, less 10% is 126; 18% of it is 22,68, less the 18,00 of the item's own base.
                       Assert.Equal({126D, 4.68D}, Banco("select `70_vbcst`,`70_vicmsst` from gw_nota_icms where idloja=1 and numero_controle=990080").Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
                       Assert.Equal({126D, 4.68D}, Banco("select `201_vbcst`,`201_vicmsst` from gw_nota_icms where idloja=1 and numero_controle=990081").Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
                   Finally
                       Banco("delete from gw_nota_icms where idloja=1 and numero_controle in (990080,990081)")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ItemSemOperacaoNaoEntraNaNota()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("btnNFeEmissao", "frm_nfe_emissao"), frm_nfe_emissao)
                   Dim antes = CInt(Valor("select count(*) from gw_nota_produto"))
                   tela.cmbOperacao.Text = ""
                   Mensagens.Clear()
                   tela.btnSalvaProdutoForm.PerformClick()
                   Espera()
                   Assert.Contains("Necessário informar a operação!", Mensagens)
                   Assert.Equal(antes, CInt(Valor("select count(*) from gw_nota_produto")))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GestorListaANotaEEnviaDanfeEXmlPorEmail()
        ComServidor(Sub(sat, www)
                        Dim chave = "35261211222333000181550010009900401000000001"
                        IO.Directory.CreateDirectory(IO.Path.Combine(www, "NFe", "1"))
                        IO.File.WriteAllText(IO.Path.Combine(www, "NFe", "1", chave & ".pdf"), "%PDF-1.4 DANFE")
                        IO.File.WriteAllText(IO.Path.Combine(www, "NFe", "1", chave & "-nfe.xml"), "<nfeProc/>")
                        Nota(990040, chave)
                        Try
                            Dim tela = DirectCast(PeloMenu("btnNFeGestor", "frm_nfe_gestor"), frm_nfe_gestor)
                            tela.btnPesquisaData.PerformClick()
                            Espera()
                            Dim notas = CType(tela.grdControlNfe.DataSource, DataTable)
                            Dim linha = notas.Select("[Nº Ctrl]=990040")(0)
                            Assert.Equal(chave, linha("Nº Chave").ToString)
                            linha("Check") = "1"
                            Dim anexos As String = ""
                            QuandoAbrir(Of frm_email_padrao)(Sub(f)
                                                                anexos = String.Join("|", CType(f.grdControlAnexo.DataSource, IEnumerable).Cast(Of Object).Select(Function(a) a.Anexo))
                                                                f.Close()
                                                            End Sub)
                            tela.btnEnviarEmail.PerformClick()
                            Espera()
                            Assert.EndsWith(".zip", anexos)
                            Using zip = Ionic.Zip.ZipFile.Read(anexos)
                                Assert.Equal({chave & "-nfe.xml", chave & ".pdf"}, zip.EntryFileNames.OrderBy(Function(n) n, StringComparer.Ordinal).ToArray)
                            End Using
                            tela.Close()
                        Finally
                            ApagaNota(990040)
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub InutilizacaoPedeAoGerenciadorAFaixaEOMotivo()
        ComServidor(Sub(sat, www)
                        Dim gestor = DirectCast(PeloMenu("btnNFeGestor", "frm_nfe_gestor"), frm_nfe_gestor)
                        Dim requisicao = Gerenciador(sat, "OK")
                        QuandoAbrir(Of frm_nfe_inutilizacao)(Sub(f)
                                                                f.txtInicial.Text = "990050" : f.txtFinal.Text = "990055" : f.txtSerie.Text = "1"
                                                                f.txtMotivo.Text = "NUMERACAO PULADA POR FALHA"
                                                                Respostas.Enqueue("Yes")
                                                                f.BeginInvoke(Sub()
                                                                                  f.btnGravar.PerformClick()
                                                                                  f.Close()
                                                                              End Sub)
                                                            End Sub)
                        Mensagens.Clear()
                        gestor.btnInutilizacao.PerformClick()
                        Espera()
                        Assert.Contains("Operação concluída com sucesso!", Mensagens)
                        Dim ini = requisicao.Result
                        Assert.Contains("SOLICITACAO=INUTILIZACAO NFE", ini)
                        Assert.Contains("NUMERO PEDIDO=990050", ini)
                        Assert.Contains("NOME OPERADOR=990055", ini)
                        Assert.Contains("SESSAO=NUMERACAO PULADA POR FALHA", ini)
                        gestor.Close()
                    End Sub)
    End Sub

    ''' <summary>A control of the screen by its field name.</summary>
    Private Shared Function Campo(Of T)(tela As Form, nome As String) As T
        Dim membro As Reflection.MemberInfo = tela.GetType().GetMember(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy).First
        Return CType(If(TypeOf membro Is Reflection.PropertyInfo, CType(membro, Reflection.PropertyInfo).GetValue(tela), CType(membro, Reflection.FieldInfo).GetValue(tela)), T)
    End Function

    <Theory>
    <InlineData("BarButtonItem7", "frm_relatorio_histMesasFechadas", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem27", "frm_relatorio_histProdTransferido", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem29", "frm_relatorio_hitMesaCartaoReabertos", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem30", "frm_relatorio_histDescontoRealizado", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem46", "frm_relatorio_hitPagRetiradaCxa", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem47", "frm_relatorio_histTrocoextra", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem48", "frm_relatorio_histProdExcluido", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem49", "frm_relatorio_cortesia", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem60", "frm_relatorio_penduras", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem28", "frm_relatorio_vendascompras", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem41", "frm_relatorio_pontoesquilibrio", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem42", "frm_relatorio_markup", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem76", "frm_relatorio_solicitacao_transferencia", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem96", "frm_relatorio_solicitacao_requisicao", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem6", "frm_relatorio_vendas_produto", "btnGerarRelatorio", "grdViewEmpresas")>
    <InlineData("BarButtonItem22", "frm_relatorio_cupons", "btnGerar", "grdViewEmpresas")>
    <InlineData("btnProdutosNaoVendidos", "frm_rpt_produto_nao_vendido", "btnGerar", "grdViewEmpresas")>
    <InlineData("btncomissoes", "frm_relatorio_comissoes", "btnGerarRelatorio", "grdViewEmpresas")>
    <InlineData("btncouvert", "frm_relatorio_couvert", "btnGerar", "grdViewEmpresas")>
    <InlineData("BarButtonItem10", "frm_relatorio_cadOperadores", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem25", "frm_relatorio_cadProdutosVenda", "btnGerar", "grdViewEmpresas")>
    <InlineData("BarButtonItem2", "frm_relatorio_cadperfil", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem15", "frm_relatorio_undCompraVenda", "btnGerar", "grdViewEmpresa")>
    <InlineData("BarButtonItem17", "frm_relatorio_servicoAtendimento", "BarButtonItem1", "grdViewEmpresa")>
    Public Sub RelatorioGeraComALojaMarcada(botao As String, tela As String, gerar As String, empresas As String)
        NaTela(Sub()
                   Inicia()
                   Dim relatorio = PeloMenu(botao, tela)
                   Dim lojas = Campo(Of DevExpress.XtraGrid.Views.Grid.GridView)(relatorio, empresas)
                   Dim marca = If(lojas.Columns("Check"), lojas.Columns("Checar"))
                   For i = 0 To lojas.RowCount - 1
                       lojas.SetRowCellValue(i, marca, "1")
                   Next
                   Mensagens.Clear()
                   Campo(Of DevExpress.XtraBars.BarItem)(relatorio, gerar).PerformClick()
                   Espera()
                   relatorio.Close()
                   Assert.Empty(Mensagens.Where(Function(m) m.Contains("erro") OrElse m.Contains("Unknown") OrElse m.Contains("selecionar pelo menos")))
               End Sub)
    End Sub

    ''' <summary>The products sold report, once generated (its filters folded away), shows its grid across the room beside the
    ''' folded pane, the product's description whole.</summary>
    <Fact>
    Public Sub ProdutosVendidosOcupamALarguraDaTela()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_produto_mov (idloja,data_base,datahora_pedido,codigo_produto,descricao,qtd,unitario,subtotal,total_produto,excluido) values (1,curdate(),now(),990401,'PIZZA GRANDE DE CALABRESA COM CATUPIRY',2,45.5,91,91,0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem6", "frm_relatorio_vendas_produto"), frm_relatorio_vendas_produto)
                       tela.grdViewEmpresas.SetRowCellValue(0, "Check", "1")
                       tela.btnGerarRelatorio.PerformClick()
                       Espera()
                       Dim grade = tela.grdControlProdutos.Controls.OfType(Of DataGridView)().Single()
                       Assert.True(tela.grdControlProdutos.Right > tela.LayoutControl2.ClientSize.Width - 20, "grade de " & tela.grdControlProdutos.Width & " px em " & tela.LayoutControl2.ClientSize.Width)
                       Dim linha = grade.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("colDescrição").FormattedValue.ToString = "PIZZA GRANDE DE CALABRESA COM CATUPIRY")
                       Dim celula = linha.Cells("colDescrição")
                       Dim texto = TextRenderer.MeasureText(celula.FormattedValue.ToString, celula.InheritedStyle.Font).Width
                       Assert.True(celula.Size.Width >= texto, "descrição de " & texto & " px cortada em " & celula.Size.Width)
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_mov where codigo_produto=990401")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MesasFechadasDoPeriodoListadasEImpressas()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_fechadas_mesas (idloja,data_base,datahora,mesa,liquido,nome_operador) values (1,curdate(),now(),'M990',50,'TESTE'),(1,date_sub(curdate(),interval 2 year),now(),'M991',70,'TESTE')")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem7", "frm_relatorio_histMesasFechadas"), frm_relatorio_histMesasFechadas)
                       tela.grdViewEmpresa.SetRowCellValue(0, "Check", "1")
                       tela.btnGerar.PerformClick()
                       Espera()
                       Dim mesas = CType(tela.grdControlRelatorio.DataSource, DataTable).AsEnumerable().Select(Function(r) r("Mesa/Cartão").ToString).ToList
                       Assert.Contains("M990", mesas)
                       Assert.DoesNotContain("M991", mesas)
                       Dim paginas = Previa()
                       tela.btnImprimir.PerformClick()
                       Espera()
                       Assert.True(paginas() > 0)
                       tela.Close()
                   Finally
                       Banco("delete from gw_fechadas_mesas where mesa in ('M990','M991')")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The fiscal report of a period whose receipts run 9, 10 sees no gap in the numbering.</summary>
    <Fact>
    Public Sub RelatorioFiscalNaoAcusaFaltaEntreRps9E10()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_produto (idloja,codigo,descricao,iss_codigo_fiscal_proprio,iss_aliquota,iss_retido,excluido) values (1,990501,'SERVICO RPS TESTE','0107',2,'N',0)")
                   Banco("insert into gw_produto_mov (idloja,data_base,datahora_pedido,codigo_produto,descricao,qtd,unitario,total_produto,rps_serie,rps_numero,excluido) values (1,'2001-01-15',now(),990501,'SERVICO RPS TESTE',1,10,10,'1',9,0),(1,'2001-01-15',now(),990501,'SERVICO RPS TESTE',1,10,10,'1',10,0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnGerarRps", "frm_relatorio_fiscal"), frm_relatorio_fiscal)
                       Dim lojas = CType(tela.grdControlEmpresa.DataSource, DataTable)
                       tela.grdViewEmpresa.SetRowCellValue(lojas.Rows.IndexOf(lojas.Select("Id=1")(0)), "Check", "1")
                       tela.dtpinicial.DateTime = New Date(2001, 1, 1) : tela.dtpfinal.DateTime = New Date(2001, 1, 31)
                       tela.BarButtonItem1.PerformClick()
                       Espera()
                       Assert.Equal(2, CType(tela.grdControllancamento.DataSource, DataTable).Rows.Count)
                       Assert.Empty(CType(tela.grdControlAlerta.DataSource, DataTable).AsEnumerable().Select(Function(r) r("Alerta").ToString).Where(Function(a) a.Contains("Faltando")))
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto_mov where codigo_produto=990501")
                       Banco("delete from gw_produto where codigo=990501")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The discounts report generated twice totals each manager once under Valor.</summary>
    <Fact>
    Public Sub RelatorioDeDescontosGeradoDuasVezesTotalizaOGerenteUmaVez()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_desconto_produto (idloja,data_base,datahora,modulo,mesa,nome_gerente,nome_operador,descricaodesconto_cadastro,numero_pedido,valor,excluido) values (1,curdate(),now(),'BALCAO',0,'GERENTE DESCONTO TESTE','OPERADOR TESTE','DESCONTO TESTE',990601,12.5,0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("btndescontos", "frm_relatorio_descontos"), frm_relatorio_descontos)
                       Dim lojas = CType(tela.grcempresa.DataSource, DataTable)
                       tela.GridView2.SetRowCellValue(lojas.Rows.IndexOf(lojas.Select("Id=1")(0)), "Check", "1")
                       tela.dtpinicial.DateTime = Today : tela.dtpfinal.DateTime = Today
                       tela.BarLargeButtonItem1.PerformClick()
                       Espera()
                       tela.BarLargeButtonItem1.PerformClick()
                       Espera()
                       Assert.Equal(12.5, CDbl(CType(tela.grdcontrol.DataSource, DataTable).Select("[Nº Pedido]=990601").Single()("Valor")))
                       Assert.Single(tela.GridView1.GroupSummary.Cast(Of DevExpress.XtraGrid.GridSummaryItem).Where(Function(i) i.FieldName = "Valor"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_desconto_produto where numero_pedido=990601")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The suppliers report lists the store's suppliers, each with its details below it, and previews them.</summary>
    <Fact>
    Public Sub RelatorioDeFornecedoresListaComDetalhesEVisualiza()
        NaTela(Sub()
                   Inicia()
                   ' A supplier as the suppliers screen leaves it: registered and updated today.
                   Banco("insert into gw_fornecedores (idloja,fantasia,razao,cidade,excluido,data_cadastro,data_atualizacao) values (1,'FORNECEDOR RELATORIO TESTE','FORNECEDOR RELATORIO LTDA','CIDADE RELATORIO',0,curdate(),curdate())")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem23", "frm_relatorio_cadFornecedores"), frm_relatorio_cadFornecedores)
                       tela.btnGerar.PerformClick()
                       Espera()
                       Dim fornecedor = CType(tela.grdControlFornecedores.DataSource, DataTable).Select("[Nome/Fantasia]='FORNECEDOR RELATORIO TESTE'").Single()
                       Assert.Equal("CIDADE RELATORIO", fornecedor.GetChildRows("Endereço").Single()("Cidade").ToString)
                       Dim paginas = Previa()
                       tela.btnImprimir.PerformClick()
                       Assert.True(paginas() > 0)
                       tela.Close()
                   Finally
                       Banco("delete from gw_fornecedores where fantasia='FORNECEDOR RELATORIO TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The suppliers report generated twice shows each detail tab once.</summary>
    <Fact>
    Public Sub RelatorioDeFornecedoresGeradoDuasVezesMostraCadaAbaUmaVez()
        NaTela(Sub()
                   Inicia()
                   Dim tela = DirectCast(PeloMenu("BarButtonItem23", "frm_relatorio_cadFornecedores"), frm_relatorio_cadFornecedores)
                   tela.btnGerar.PerformClick()
                   Espera()
                   tela.btnGerar.PerformClick()
                   Espera()
                   Assert.Equal({"Endereço", "Dados Fiscais", "Financeiro", "Contato Vendedor", "Contato Financeiro", "Observação"}, tela.grdControlFornecedores.LevelTree.Nodes.Cast(Of DevExpress.XtraGrid.GridLevelNode).Select(Function(n) n.RelationName).ToArray)
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MalaDiretaGravaOGrupoDoFiltroEOReabre()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnMalaDiretaMenuNovo", "frm_mala_direta_novo"), frm_mala_direta_novo)
                       tela.txtCidade.Text = "CIDADE MALA" : tela.txtDia.Text = "12"
                       tela.txtNomeGrupo.Text = "GRUPO MALA TESTE"
                       tela.btnGravaGrupo.PerformClick()
                       Espera()
                       Assert.Equal("12", Valor("select dia from gw_clientes_maladireta_filtro where excluido=0 and nome_grupo='GRUPO MALA TESTE' and cidade='CIDADE MALA'"))
                       Assert.Equal("LOJA TESTE", Valor("select fantasia_empresa from gw_clientes_maladireta_filtro where excluido=0 and nome_grupo='GRUPO MALA TESTE'"))
                       Dim grupos = CType(tela.grdControlGrupos.DataSource, DataTable)
                       tela.txtCidade.Text = "" : tela.txtDia.Text = ""
                       tela.grdViewGrupos.FocusedRowHandle = grupos.Rows.IndexOf(grupos.Select("nome_grupo='GRUPO MALA TESTE'")(0))
                       tela.CarregaGrupoSelecionado()
                       Espera()
                       Assert.Equal("CIDADE MALA", tela.txtCidade.Text)
                       Assert.Equal("12", tela.txtDia.Text)
                       tela.Close()
                   Finally
                       Banco("delete from gw_clientes_maladireta_filtro where nome_grupo='GRUPO MALA TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A test e-mail whose template another station removed after the screen listed it fails, and the screen does not report success.</summary>
    <Fact>
    Public Sub MalaDiretaEnvioDeTesteQueFalhaNaoAvisaSucesso()
        NaTela(Sub()
                   Banco("insert into gw_clientes_maladireta_modelos (idloja,nome_modelo,nome_fisico,excluido) values (1,'MODELO MALA TESTE','modelo_mala_teste.html',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnMalaDiretaMenuNovo", "frm_mala_direta_novo"), frm_mala_direta_novo)
                       tela.tabGeral.SelectedTabPage = tela.abaFiltroGrupos : tela.tabGrupoDestino.SelectedTabPage = tela.LayoutControlGroup6
                       tela.cboModeloCadastrados.Text = "MODELO MALA TESTE" : tela.txtAssuntoEmail.Text = "ASSUNTO TESTE"
                       tela.txtRemetente.Text = "loja@teste.example" : tela.txtsmtp.Text = "127.0.0.1" : tela.txtPortaSmtp.Text = "1" : tela.txtSenhaEmail.Text = "segredo"
                       Banco("update gw_clientes_maladireta_modelos set excluido=1 where nome_modelo='MODELO MALA TESTE'")
                       Mensagens.Clear()
                       tela.btnEmailTeste.PerformClick()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("modelo de email"))
                       Assert.DoesNotContain("Operação concluída com sucesso!", Mensagens)
                       tela.Close()
                   Finally
                       Banco("delete from gw_clientes_maladireta_modelos where nome_modelo='MODELO MALA TESTE'")
                       Banco("delete from gw_clientes_maladireta_config where idloja=1")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ControleDeLicencaMostraOClienteDoBancoECompraRecusa()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_clientes (id,idloja,nome,sobrenome) values (990070,1,'CLIENTE LICENCA','LICENCA LTDA')")
                   Banco("insert into gw_sistema_manutencao (codigo_cliente,fantasia,razao,nome_consultor,valor,dia_vencimento) values (990070,'CLIENTE LICENCA','LICENCA LTDA','CONSULTOR',150,10)")
                   Banco("insert into gw_sistema_licenca (codigo_cliente,pc,chave_sistema,vencimento,gw_mod_mesa) values (990070,1,'CHAVE-990070',date_add(curdate(),interval 30 day),1)")
                   Try
                       Dim tela = CType(PeloMenu("btnControleLicenca", "frm_gw_controle_sistema"), frm_gw_controle_sistema)
                       tela.txtCodigoCliente.Text = "990070"
                       tela.PesquisaCliente()
                       Assert.Equal("CLIENTE LICENCA", tela.lblFantasia.Text)
                       Assert.Equal("CONSULTOR", tela.lblConsultor.Text)
                       Assert.Equal("CHAVE-990070", tela.lblChave.Text)
                       Assert.Equal(1.0, CDbl(CType(tela.grdControlLicenca.DataSource, DataTable).Rows(0)("Pc")))
                       tela.Hide()
                       Mensagens.Clear()
                       Telas.frm_compra_software_gw.NovoFormLoad()
                       Espera()
                       Assert.Contains(Mensagens, Function(m) m.Contains("Licença não liberada"))
                   Finally
                       Banco("delete from gw_clientes where id=990070")
                       Banco("delete from gw_sistema_manutencao where codigo_cliente=990070")
                       Banco("delete from gw_sistema_licenca where codigo_cliente=990070")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Support: the technician finishes a call whose solution names a folder, and the support manager finds a finished
    ''' call by a trade name with an apostrophe and takes its feedback off the list for a reason with one; each as typed.
    ''' </summary>
    <Fact>
    Public Sub SuporteGravaEProcuraOsTextosComoDigitados()
        NaTela(Sub()
                   Entra("1", "1")
                   Banco("insert into gw_clientes (id,idloja,nome,sobrenome) values (990071,1,'CLIENTE SUPORTE','SUPORTE LTDA')")
                   Banco("insert into gw_sistema_sugestao_modulos (idloja,modulo,sub_modulo) values (1,'MODULO SUPORTE','SUBMODULO SUPORTE')")
                   Banco("insert into gw_assistencia_os (idloja,numero_os,codigo_cliente,fantasia,razao,finalizado,datahora_iniciado,datahora_finalizado) values (1,990072,990071,'PIZZARIA D''ORO','PIZZARIA D''ORO LTDA',1,now(),now())")
                   Try
                       Dim atendimento = Telas.frm_suporte_atendimento
                       atendimento.Show()
                       Espera()
                       atendimento.tabGeral.SelectedTabPage = atendimento.abaAtendimento
                       Digita(atendimento.txtCodigoCliente, "990071")
                       Chama(atendimento, "txtCodigoCliente_KeyDown", atendimento.txtCodigoCliente, New KeyEventArgs(Keys.Enter))
                       Digita(atendimento.txtSolicitante, "JOAO")
                       Digita(atendimento.cboModulo, "MODULO SUPORTE") : Digita(atendimento.cboSubModulo, "SUBMODULO SUPORTE")
                       atendimento.btnIniciarAtendimento.PerformClick()
                       Espera()
                       Digita(atendimento.txtOcorrencia, "SAT SEM COMUNICACAO")
                       Digita(atendimento.txtSolucao, "REINSTALADO EM C:\EVRAFEN\SAT")
                       Mensagens.Clear() : Respostas.Enqueue("Yes")
                       atendimento.btnFinalizarAtendimento.PerformClick()
                       Espera()
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal("REINSTALADO EM C:\EVRAFEN\SAT", Valor("select solucao from gw_assistencia_os where idloja=1 and codigo_cliente=990071 and finalizado=1 and numero_os<>990072").ToString)
                       ' Start and end times are kept on the 24-hour clock, the hour of the start's and end's date and time.
                       Assert.Equal(1, CInt(Valor("select count(*) from gw_assistencia_os where codigo_cliente=990071 and finalizado=1 and numero_os<>990072 and hour(hora_iniciado)=hour(datahora_iniciado) and hour(hora_finalizado)=hour(datahora_finalizado)")))
                       atendimento.btnVoltar.PerformClick()

                       Dim gestor = Telas.frm_suporte_gestor
                       gestor.Show()
                       Espera()
                       gestor.abaGeral.SelectedTabPage = gestor.abaHistorico
                       gestor.cboOpcaoProcura.Text = "Fantasia"
                       Digita(gestor.txtCriterio, "D'ORO")
                       gestor.btnConsultaOs.PerformClick()
                       Espera()
                       Assert.Equal({"990072"}, CType(gestor.grdControlOs.DataSource, DataTable).AsEnumerable().Select(Function(r) r("numero_os").ToString))
                       gestor.abaGeral.SelectedTabPage = gestor.abaFeedBack
                       Dim feed = CType(gestor.grdControlFeedBack.DataSource, DataTable)
                       gestor.grdViewFeedBack.FocusedRowHandle = feed.Rows.IndexOf(feed.Select("numero_os=990072")(0))
                       QuandoAbrir(Of Form)(Sub(caixa)
                                                caixa.Controls.OfType(Of TextBox)().Single().Text = "CLIENTE D'AGUA SEM EMAIL"
                                                CType(caixa.AcceptButton, Button).PerformClick()
                                            End Sub)
                       Mensagens.Clear()
                       gestor.btnRemoverLista.PerformClick()
                       Espera()
                       Assert.Contains("Registro Removido com Sucesso!", Mensagens)
                       Assert.Equal("CLIENTE D'AGUA SEM EMAIL", Valor("select motivo_remocao from gw_assistencia_os where numero_os=990072 and feed=1").ToString)
                       gestor.btnVoltar.PerformClick()
                   Finally
                       Banco("delete from gw_assistencia_os where codigo_cliente=990071")
                       Banco("delete from gw_sistema_sugestao_modulos where modulo='MODULO SUPORTE'")
                       Banco("delete from gw_clientes where id=990071")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EmailPadraoGravaAConfiguracaoDoOperadorEAvisaFalhaDoProvedor()
        ComServidor(Sub(sat, www)
                        Entra("1", "1")
                        Try
                            ConfiguracaoSistema.Email.SetorEmail = SetorEmail.AVULSO
                            Dim tela = Telas.frm_email_padrao
                            QuandoAbrir(Of frm_email_padrao)(Sub(f)
                                                                f.txtConfigEmail.Text = "loja@teste.example" : f.txtConfigSenha.Text = "segredo"
                                                                f.txtConfigSmtp.Text = "127.0.0.1" : f.txtConfigPorta.Text = "1"
                                                                f.BeginInvoke(Sub()
                                                                                  f.XtraTabControl1.SelectedTabPage = f.Aba_Configuração
                                                                                  f.btnConfigSalva.PerformClick()
                                                                                  f.txtDestinatario.Text = "cliente@teste.example"
                                                                                  f.btnEnviar.PerformClick()
                                                                                  f.Close()
                                                                              End Sub)
                                                            End Sub)
                            Mensagens.Clear()
                            tela.ShowDialog()
                            Assert.Contains("Configuração gravada com sucesso!", Mensagens)
                            Assert.Contains(Mensagens, Function(m) m.Contains("Provedor de Email"))
                            Dim linha = Banco("select email,smtp,porta,senha from gw_email_configuracao where idloja=1 and codigo_operador=1").Rows(0)
                            Assert.Equal("loja@teste.example", linha("email").ToString)
                            Assert.Equal("1", linha("porta").ToString)
                            Assert.NotEqual("segredo", linha("senha").ToString)
                        Finally
                            Banco("delete from gw_email_configuracao where email='loja@teste.example'")
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' The e-mail screen sends with a copy list typed ending in ";": the message goes to the recipient and to the copy.
    ''' </summary>
    <Fact>
    Public Sub EmailPadraoEnviaComACopiaTerminadaEmPontoEVirgula()
        ComServidor(Sub(sat, www)
                        Entra("1", "1")
                        Dim smtp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                        smtp.Start()
                        Dim destinos As New Concurrent.ConcurrentBag(Of String)
                        Task.Run(Sub() AtendeSmtp(smtp, destinos))
                        Try
                            ConfiguracaoSistema.Email.SetorEmail = SetorEmail.AVULSO
                            Dim tela = Telas.frm_email_padrao
                            QuandoAbrir(Of frm_email_padrao)(Sub(f)
                                                                f.txtConfigEmail.Text = "loja@teste.example" : f.txtConfigSenha.Text = "segredo"
                                                                f.txtConfigSmtp.Text = "127.0.0.1" : f.txtConfigPorta.Text = CType(smtp.LocalEndpoint, Net.IPEndPoint).Port.ToString
                                                                f.BeginInvoke(Sub()
                                                                                  Digita(f.txtDestinatario, "cliente@teste.example")
                                                                                  Digita(f.txtCopia, "copia@teste.example;")
                                                                                  f.btnEnviar.PerformClick()
                                                                                  f.Close()
                                                                              End Sub)
                                                            End Sub)
                            Mensagens.Clear()
                            tela.ShowDialog()
                            Assert.Contains("Email enviado com sucesso!", Mensagens)
                            Assert.Equal({"cliente@teste.example", "copia@teste.example"}, destinos.OrderBy(Function(d) d, StringComparer.Ordinal).ToArray)
                        Finally
                            smtp.Stop()
                        End Try
                    End Sub)
    End Sub

    ''' <summary>A mail server on the machine that takes one message and keeps the addresses it is sent to.</summary>
    Private Shared Sub AtendeSmtp(servidor As Net.Sockets.TcpListener, destinos As Concurrent.ConcurrentBag(Of String))
        Using cliente = servidor.AcceptTcpClient(), fluxo = cliente.GetStream()
            Dim leitor As New IO.StreamReader(fluxo)
            Dim escritor As New IO.StreamWriter(fluxo) With {.AutoFlush = True, .NewLine = vbCrLf}
            escritor.WriteLine("220 teste")
            Dim dados = False, autentica = 0
            Do
                Dim linha = leitor.ReadLine()
                If linha Is Nothing Then Exit Do
                Dim comando = linha.ToUpperInvariant()
                If dados Then
                    If linha = "." Then dados = False : escritor.WriteLine("250 ok")
                ElseIf autentica > 0 Then
                    autentica -= 1
                    escritor.WriteLine(If(autentica > 0, "334 UGFzc3dvcmQ6", "235 ok"))
                ElseIf comando.StartsWith("EHLO") Then
                    escritor.WriteLine("250-teste") : escritor.WriteLine("250 AUTH LOGIN")
                ElseIf comando.StartsWith("AUTH LOGIN") Then
                    autentica = 2 : escritor.WriteLine("334 VXNlcm5hbWU6")
                ElseIf comando.StartsWith("RCPT TO:") Then
                    destinos.Add(linha.Substring(8).Trim(" "c, "<"c, ">"c)) : escritor.WriteLine("250 ok")
                ElseIf comando = "DATA" Then
                    dados = True : escritor.WriteLine("354 go")
                ElseIf comando = "QUIT" Then
                    escritor.WriteLine("221 bye") : Exit Do
                Else
                    escritor.WriteLine("250 ok")
                End If
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' A referenced document of model 1/1A, and one of a rural producer, saved against the note: each is recorded once,
    ''' with its series, number and year/month, and saving it again keeps the one row.
    ''' </summary>
    <Fact>
    Public Sub DocumentoReferenciadoModelo1AEProdutorRuralGravados()
        NaTela(Sub()
                   Inicia()
                   Try
                       For Each modelo In {DocumentoReferenciado.Modelo_1A, DocumentoReferenciado.Eletronico_Produtor_Rural_55_46_4}
                           For vez = 1 To 2
                               Dim documento As New cls_documento_referenciado With {.ModeloRefenciado = modelo, .IdLojaCadastro = 1, .NumeroControle = 990095,
                                   .SerieDoc = "1", .NumeroDocumento = "4521", .Modelo1AAnoMes = "2612"}
                               documento.GravaDocumento()
                           Next
                       Next
                       Dim linhas = Banco("select modelo_referenciado,ecf_necf,ecf_ncoo,modeloa_anomes from gw_nota_referenciado where excluido=0 and idloja=1 and numero_controle=990095 order by id")
                       Assert.Equal({"MODELO 1/1A|1|4521|2612", "PRODUTOR RURAL|1|4521|2612"},
                                    linhas.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray)
                   Finally
                       Banco("delete from gw_nota_referenciado where numero_controle=990095")
                   End Try
               End Sub)
    End Sub

End Class
