Imports System.Reflection
Imports Xunit
Imports MeltaNo

''' <summary>
''' A counter sale paid on a SAT register, end to end: MeltaNo's payment asks for the SAT receipt
''' through the local web server, which writes the request file ObviVik reads; ObviVik (in this
''' process, behind its licence) answers it on its timer's tick by emitting the CF-e through the SAT
''' stand-in; MeltaNo reads the answer back through the server and closes the sale on it. The ticket
''' office's payment takes its RPS numbers the same way.
''' </summary>
Public Class IdaEVoltaSatTests

    <Fact>
    Public Sub CupomSatDaVendaBalcaoVaiAoObviVikEVolta()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   Dim codigo = NovoProduto(10D)
                   ' The product's name and fiscal data, which the payment's SAT check and the CF-e read.
                   Banco("update gw_produto set descricao=@p1,grupo_fiscal='IDAEVOLTA',codigo_ncm='21069090',cfop_dentro='5102',origem_produto='0' where idloja=1 and codigo=@p0", codigo, "PÃO DE AÇÚCAR 500G")
                   Banco("insert into gw_produto_imposto (idloja,excluido,categoria,modelo,grupo_icms,grupo_pis,grupo_cofins) values (1,0,'IDAEVOLTA','NFCE','102 - SIMPLES NACIONAL','49 - OUTRAS','49 - OUTRAS')")
                   Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "idaevolta_sat_" & Guid.NewGuid().ToString("N")), porta = ""
                   Dim servidor = ServidorLocal(pasta, porta)
                   Dim relogio As System.Windows.Forms.Timer = Nothing
                   Try
                       relogio = ObviVikAberto(pasta, porta)
                       ' Register 1 as a SAT register, read as the start reads it.
                       Banco("update gw_config_cx set cupom_eletronico='1',sat_habilitado='1',servidor_sat='127.0.0.1' where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                       PortaWamp = porta
                       LancaItem(tela, codigo, "2")
                       Dim pedido = tela.lblnumeropedido.Caption
                       QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, "20,00"))
                       Tecla(tela, Keys.F9)
                       Espera()
                       Dim cfe = Valor("select sat_numero_cfe from obvivik_cupom where idloja=1 and numero_pedido=@p0 and excluido=0", pedido)
                       Assert.True(cfe IsNot Nothing, String.Join(" / ", Mensagens))
                       Dim recebido = Banco("select status_ecf,sat_numero_cupom from gw_recebimento_caixa where idloja=1 and numero_pedido=@p0", pedido).Rows(0)
                       Assert.Equal("SAT", recebido("status_ecf").ToString)
                       Assert.Equal(cfe.ToString, recebido("sat_numero_cupom").ToString)
                       Assert.NotNull(Valor("select id from gw_impressor where idloja=1 and setor='CUPOM SAT' and cupom=@p0", pedido))
                       Assert.Equal("", tela.lblnumeropedido.Caption)
                       ' The stored CF-e, beside ObviVik and on the server, keeps the product's name as sold.
                       Dim xml = Banco("select nome_arquivo,caminho_arquivo from obvivik_cupom where idloja=1 and numero_pedido=@p0 and excluido=0", pedido).Rows(0)
                       Assert.Contains("PÃO DE AÇÚCAR 500G", IO.File.ReadAllText(IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "Sat", "Emissao"), xml("nome_arquivo").ToString, IO.SearchOption.AllDirectories)(0)))
                       Using w As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                           Assert.Contains("PÃO DE AÇÚCAR 500G", w.DownloadString("http://127.0.0.1:" & porta & xml("caminho_arquivo").ToString))
                       End Using
                   Finally
                       If relogio IsNot Nothing Then relogio.Enabled = False
                       PortaWamp = "80"
                       servidor.Kill()
                       IO.Directory.Delete(pasta, True)
                       ' ObviVik wrote the SAT's serial number into the register's row when it first emitted.
                       Banco("update gw_config_cx set cupom_eletronico='0',sat_habilitado='0',numero_serie_sat='' where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                       Banco("delete from gw_produto_imposto where idloja=1 and categoria='IDAEVOLTA'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A ticket office's sale paid: the tickets' RPS numbers come from ObviVik through the local web server, the
    ''' tickets are generated with their validation links, which the server lets in once.
    ''' </summary>
    <Fact>
    Public Sub IngressosDaBilheteriaPagosGeradosEValidadosUmaVez()
        NaTela(Sub()
                   Balcao()
                   FormaDinheiro()
                   Dim show = 500000 + New Random().Next(99999)
                   Dim produto = NovoProduto(35D)
                   Banco("insert into gw_bilheteiro_ingresso (idloja,numero_show,descricao_show,data_show,data_inicio_venda,data_final_venda,data_vencimento_show,modelo_cobranca,numero_ingresso,hora_abertura,hora_final_ingresso,excluido) values (1,@p0,@p1,curdate()+interval 1 day,curdate(),curdate()+interval 1 day,curdate()+interval 1 day,@p1,'1','20:00:00','23:00:00',0)", show, "SHOW " & show)
                   Banco("insert into gw_bilheteiro_cobranca (idloja,titulo,perfil,codigo_produto,excluido) values (1,@p0,'ADMINISTRADOR',@p1,0)", "SHOW " & show, produto)
                   Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "idaevolta_rps_" & Guid.NewGuid().ToString("N")), porta = ""
                   Dim servidor = ServidorLocal(pasta, porta)
                   Dim relogio As System.Windows.Forms.Timer = Nothing
                   Try
                       relogio = ObviVikAberto(pasta, porta)
                       ' The ticket office's licence; its store's RPS server on this machine and register 1 selling tickets,
                       ' read as the start reads them (the RPS server serves the SAT requests); the chooser's only module.
                       ModuloBilheteiro = "SIM"
                       Banco("update gw_configuracao set servidor_geral_nfe='127.0.0.1' where idloja=1")
                       Banco("update gw_config_cx set bilheteiro_ingresso=1 where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                       ServidorSat = ServidorCentralNfe
                       PortaWamp = porta
                       ModuloVendaGeral = "BILHETERIA"
                       ' The device check makes the RPS the register's device and opens the ticket office.
                       Telas.frm_checagemecf.Show()
                       Dim bilheteria = Telas.frm_bilheteiro_venda
                       For i = 1 To 50
                           If bilheteria.Visible Then Exit For
                           Espera(200)
                       Next
                       Assert.True(bilheteria.Visible, String.Join(" / ", Mensagens))
                       Assert.True(MostraTexto(bilheteria.grdViewShow, "Nº Show", show.ToString))
                       Foca(bilheteria.grdViewShow, "Nº Show", show.ToString)
                       Clique(bilheteria.grdControlShow)
                       bilheteria.grdViewDatas.FocusedRowHandle = 0
                       Clique(bilheteria.grdControlDatas)
                       QuandoAbrir(Of frm_bilheteiro_qtd)(Sub(q)
                                                              q.txtqtd.Text = "2"
                                                              Tecla(q, Keys.F5)
                                                          End Sub)
                       Tecla(bilheteria.grdControlCobranca, Keys.Enter)
                       Dim pedido = bilheteria.lblNumeroPedido.Caption
                       QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, "70,00"))
                       Dim pago = Now
                       Tecla(bilheteria, Keys.F9)
                       Espera()
                       Dim recebido = Banco("select dinheiro,ecf_modelo from gw_recebimento_caixa where idloja=1 and numero_pedido=@p0", pedido)
                       Assert.True(recebido.Rows.Count = 1, String.Join(" / ", Mensagens))
                       Assert.Equal(70D, CDec(recebido.Rows(0)("dinheiro")))
                       Assert.Equal("RPS", recebido.Rows(0)("ecf_modelo"))
                       Dim ingressos = Banco("select g.link_provedor from gw_bilheteiro_gerado g join gw_bilheteiro_venda v on v.numero_pedido=g.numero_pedido and v.rps_numero=g.rps_numero where g.idloja=1 and g.numero_pedido=@p0 and g.rps_numero>0 and v.baixa=1", pedido)
                       Assert.Equal(2, ingressos.Rows.Count)
                       ' Both tickets printed: the default printer's PDF holds each one's product.
                       Dim impresso = TextoImpresso(pago, "PRODUTO " & produto)
                       Assert.True(Text.RegularExpressions.Regex.Matches(impresso, "PRODUTO " & produto).Count = 2, String.Join(" / ", Mensagens))
                       Using w As New Net.WebClient
                           Dim pagina = w.DownloadString(ingressos.Rows(0)(0).ToString)
                           Assert.Contains("INGRESSO VALIDO", pagina)
                           Assert.Contains(Date.Today.AddDays(1).ToString("dd/MM/yyyy"), pagina)
                           ' A code that is no ticket's (not hex) is not found.
                           Assert.Contains("INGRESSO NAO ENCONTRADO", w.DownloadString(ingressos.Rows(0)(0).ToString.Replace("in=", "in=ZZ")))
                           Dim segunda = w.DownloadString(ingressos.Rows(0)(0).ToString)
                           Assert.Contains("INGRESSO JA VALIDADO", segunda)
                           ' With its validation time, written as the show's date is.
                           Dim validado = CDate(Banco("select datahora_validado from gw_bilheteiro_gerado where link_provedor=@p0", ingressos.Rows(0)(0)).Rows(0)(0))
                           Assert.Contains("<p>" & validado.ToString("dd/MM/yyyy HH:mm:ss") & "</p>", segunda)
                           Assert.Contains("INGRESSO VALIDO", w.DownloadString(ingressos.Rows(1)(0).ToString))
                       End Using
                   Finally
                       If relogio IsNot Nothing Then relogio.Enabled = False
                       Telas.frm_bilheteiro_venda.Hide()
                       PortaWamp = "80"
                       ModuloBilheteiro = ""
                       servidor.Kill()
                       IO.Directory.Delete(pasta, True)
                       Banco("update gw_configuracao set servidor_geral_nfe='' where idloja=1")
                       Banco("update gw_config_cx set bilheteiro_ingresso=0 where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                   End Try
               End Sub)
    End Sub

    ''' <summary>The text, on one line, of the PDF holding the given text that the default printer (cups-pdf, into the PDF
    ''' folder of the user's home as the system lists it, whatever HOME says) wrote since the moment, waited for up to 30 s
    ''' as CUPS prints in the background; "" if none comes.</summary>
    Private Shared Function TextoImpresso(desde As Date, texto As String) As String
        Dim usuario = IO.File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(c) c(0) = Environment.UserName)
        Dim pasta = IO.Path.Combine(usuario(5), "PDF")
        For i = 1 To 60
            For Each pdf In If(IO.Directory.Exists(pasta), IO.Directory.GetFiles(pasta, "*.pdf"), {})
                If IO.File.GetLastWriteTime(pdf) < desde Then Continue For
                Dim leitor = Process.Start(New ProcessStartInfo("pdftotext", String.Format("-q ""{0}"" -", pdf)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim lido = Text.RegularExpressions.Regex.Replace(leitor.StandardOutput.ReadToEnd(), "\s+", " ")
                leitor.WaitForExit()
                If lido.Contains(texto) Then Return lido
            Next
            Espera(500)
        Next
        Return ""
    End Function

    ''' <summary>The local web server on a free port of this machine, ObviVik's request files in the folder.</summary>
    Private Shared Function ServidorLocal(pasta As String, ByRef porta As String) As Process
        IO.Directory.CreateDirectory(pasta)
        Dim escuta As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        escuta.Start()
        porta = CType(escuta.LocalEndpoint, Net.IPEndPoint).Port.ToString
        escuta.Stop()
        Dim inicio As New ProcessStartInfo("mono", String.Format("""{0}"" --porta {1} --sat ""{2}""", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GwServer.exe"), porta, pasta)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' In a culture that writes dates month first, whatever the machine's: the pages must not take it.
        inicio.EnvironmentVariables("LC_ALL") = "en_US.UTF-8"
        Dim servidor = Process.Start(inicio)
        servidor.StandardOutput.ReadLine()
        Return servidor
    End Function

    ''' <summary>
    ''' ObviVik on this register as its start leaves it behind the licence: the fields the licence
    ''' fills (store 1, register 1, company), the settings (database server, web server port, request
    ''' folder), then Load's steps after the licence (MeltaNoNet.exe's version, the folders, the log grid,
    ''' the configuration, the polling timer on). Returns that timer.
    ''' </summary>
    Private Shared Function ObviVikAberto(pasta As String, porta As String) As System.Windows.Forms.Timer
        ObviVik.MdlLicenca.Idloja = "1" : ObviVik.MdlLicenca.NumeroCaixa = "1"
        ObviVik.MdlLicenca.CnpjEmpresa = CnpjEmpresa : ObviVik.MdlLicenca.IeEmpresa = "111222333444"
        ObviVik.MdlLicenca.RazaoSocial = RazaoSocial : ObviVik.MdlLicenca.NomeFantasia = NomeFantasia
        ObviVik.MdlLicenca.EstadoEmpresa = EstadoEmpresa : ObviVik.MdlLicenca.UfEmpresa = UfEmpresa
        ObviVik.ServidorBancoGw = "127.0.0.1" : ObviVik.UsuarioBancoGw = "root" : ObviVik.SenhaBancoGw = "SENHA_BANCO"
        ObviVik.PortaWamp = porta : ObviVik.PastaSat = pasta
        ' MeltaNoNet.exe beside ObviVik, as installed (under dotnet test the program's folder is the test host's).
        Dim exeMeltaNo = IO.Path.Combine(Application.StartupPath, "MeltaNoNet.exe")
        If Not IO.File.Exists(exeMeltaNo) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MeltaNoNet.exe"), exeMeltaNo, True)
        ' The default instance of this thread, the one its log writes to.
        Dim formularios = GetType(ObviVik.frm_gerenciador).Assembly.GetType("ObviVik.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(CallByName(formularios, "frm_gerenciador", CallType.Get), ObviVik.frm_gerenciador)
        f.GetType.GetMethod("CarregaGerenciador", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        Return CType(f.GetType.GetProperty("tmrOperacoes", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), System.Windows.Forms.Timer)
    End Function
End Class
