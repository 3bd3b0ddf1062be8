Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography.X509Certificates
Imports MySql.Data.MySqlClient
Imports ObviVik

''' <summary>
''' ObviVik behind its licence, as frm_gerenciador_Load leaves it: the test fills what the licence
''' would (store 901, register 901, company data), the settings Load reads, a store configuration of
''' its own, then Load's steps after the licence (the version of MeltaNoNet.exe beside the tests, the
''' folders, the grid, the configuration, the polling). A request goes in as MeltaNo's would, in
''' ObviVikReq1.ini of the Sat folder, and is answered by one tick of the form's timer in ObviVikResp1.ini.
''' </summary>
Public NotInheritable Class Gerenciador
    Public Const Loja As String = "901"
    Public Const ChaveSat As String = "ASSINATURA-AC-DE-TESTE"
    ' The company's certificate, made by the tests and put in the user's store: the NF-e jobs sign with it.
    Public Shared Certificado As X509Certificate2
    Public Shared ReadOnly Form As frm_gerenciador = Prepara()
    Private Shared Servidor As Process

    Private Shared Function Prepara() As frm_gerenciador
        ' The regional settings of the machines ObviVik runs on: amounts are formatted with comma decimals.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("pt-BR")
        MdlLicenca.Idloja = Loja : MdlLicenca.NumeroCaixa = Loja
        MdlLicenca.CnpjEmpresa = "11222333000181" : MdlLicenca.IeEmpresa = "111222333444"
        MdlLicenca.RazaoSocial = "EMPRESA DE TESTE LTDA" : MdlLicenca.NomeFantasia = "EMPRESA DE TESTE"
        MdlLicenca.EnderecoEmpresa = "RUA DAS FLORES" : MdlLicenca.NumeroEmpresa = "100" : MdlLicenca.BairroEmpresa = "CENTRO"
        MdlLicenca.CidadeEmpresa = "CIDADE DE TESTE OBVIVIK" : MdlLicenca.EstadoEmpresa = "SP" : MdlLicenca.UfEmpresa = "SP" : MdlLicenca.CepEmpresa = "01001000"
        MdlLicenca.DddFixoEmpresa = "11" : MdlLicenca.TelefoneEmpresa = "33334444" : MdlLicenca.ComplementoEmpresa = ""
        ServidorBancoGw = "127.0.0.1" : UsuarioBancoGw = "root" : SenhaBancoGw = "DB_PASSWORD_PLACEHOLDER"
        ' Gwconfig.ini's PASTASAT and PASTAWWW: the folders shared with GwServer.
        Dim pasta = Path.Combine(Path.GetTempPath(), "ObviVik.Tests")
        PastaSat = Path.Combine(pasta, "Sat") : PastaWww = Path.Combine(pasta, "www")
        ' An earlier run's notes (the same store restarts at the same numbers) leave with its rows.
        For Each velha In {pasta, Path.Combine(Application.StartupPath, "Sat", "NFe")}
            If Directory.Exists(velha) Then Directory.Delete(velha, True)
        Next
        Directory.CreateDirectory(PastaSat)
        ' MeltaNoNet.exe beside the program, as installed (under dotnet test the program's folder is the test host's).
        Dim exeMeltaNo = Path.Combine(Application.StartupPath, "MeltaNoNet.exe")
        If Not File.Exists(exeMeltaNo) Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MeltaNoNet.exe"), exeMeltaNo, True)
        PortaWamp = IniciaServidor()
        Limpa()
        ' Mono's store gives a few of openssl's keys back without their private part: such a certificate is made again.
        Dim comChave = False
        Do Until comChave
            If Certificado IsNot Nothing Then Repositorio(Sub(r) r.Remove(Certificado))
            Certificado = FazCertificado()
            Instala(Certificado)
            Repositorio(Sub(r) comChave = r.Certificates.Find(X509FindType.FindBySerialNumber, Certificado.SerialNumber, False)(0).PrivateKey IsNot Nothing)
        Loop
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             Limpa()
                                                             Repositorio(Sub(r) r.Remove(Certificado))
                                                         End Sub
        Sql("insert into gw_configuracao (idloja,certificado_serial,certificado_tipo,certificado_provedor,chave_sat,nfe_modo_conexao,VersaoNFeAutorizacao) values (@0,@1,'1','',@2,'Sincrono','3.10')", Loja, Certificado.SerialNumber, ChaveSat)
        Sql("insert into gw_config_cx (numero_caixa,codigo_ativacao,numero_serie_sat) values (@0,'123456789','')", Loja)
        Sql("insert into gw_nota_configuracao (idloja,ativo,ambiente,modelo_documento,estado,versao) values (@0,1,'HOMOLOGAÇÃO','55','SP','3.01')", Loja)
        Sql("insert into gw_nota_numero_nota (idloja,ambiente,numero_nfe) values (@0,'HOMOLOGACAO',0)", Loja)
        Sql("insert into gw_nota_numero_serie (idloja,ambiente,serie_nfe) values (@0,'HOMOLOGACAO',1)", Loja)
        Sql("insert into gw_regime_tributario (idloja,excluido,regime_tributario) values (@0,0,'SIMPLES NACIONAL')", Loja)
        Sql("insert into gw_cadastro_municipio (codigo,municipio,uf) values (3550308,@0,'SP')", MdlLicenca.CidadeEmpresa)
        Sql("insert into gw_produto (idloja,codigo,descricao,excluido,grupo_fiscal,ean,codigo_ncm,cfop_dentro,und_venda,codigo_cest,origem_produto) values (@0,90101,'PRODUTO DE TESTE',0,'TESTE','','21069090','5102','UN','','0')", Loja)
        Sql("insert into gw_produto_imposto (idloja,excluido,categoria,modelo,grupo_icms,grupo_pis,grupo_cofins) values (@0,0,'TESTE','NFCE','102 - SIMPLES NACIONAL','49 - OUTRAS','49 - OUTRAS')", Loja)
        ' The default instance, the one SatGravaLog writes to.
        Dim formularios = GetType(frm_gerenciador).Assembly.GetType("ObviVik.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(CallByName(formularios, "frm_gerenciador", CallType.Get), frm_gerenciador)
        Privado(f, "CarregaGerenciador")
        Return f
    End Function

    ''' <summary>
    ''' GwServer, the local web server the jobs call (folders, uploads, the DANFE), on a free port
    ''' of this machine with the www folder Gwconfig.ini's PASTAWWW names.
    ''' </summary>
    Private Shared Function IniciaServidor() As String
        Dim escuta As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        escuta.Start()
        Dim porta = CType(escuta.LocalEndpoint, Net.IPEndPoint).Port.ToString
        escuta.Stop()
        Servidor = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --porta {1} --www ""{2}"" --sat ""{3}""",
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GwServer.exe"), porta, PastaWww, PastaSat)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Servidor.Kill()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Servidor.Kill()
        Servidor.StandardOutput.ReadLine()
        Return porta
    End Function

    ''' <summary>Removes what the tests and the jobs wrote for store and register 901.</summary>
    Private Shared Sub Limpa()
        For Each tabela In {"gw_configuracao", "gw_nota_configuracao", "gw_regime_tributario", "gw_produto", "gw_produto_imposto", "gw_balcao_temp", "gw_caixa_detalha",
                            "obvivik_cupom", "obvivik_cancelamento", "obvivik_log", "gw_rps_numero", "gw_rps_serie", "gw_nfce_numero", "gw_nfce_serie", "gw_nfce_controle",
                            "gw_nfce_inutilizacao", "gw_nota_identificacao", "gw_nota_produto", "gw_nota_icms", "gw_nota_pis", "gw_nota_cofins", "gw_nota_ipi", "gw_nota_emitente",
                            "gw_nota_destinatario", "gw_nota_frete", "gw_nota_totais", "gw_nota_evento", "gw_nota_inutilizacao", "gw_nota_numero_nota", "gw_nota_numero_serie",
                            "gw_nota_numero_sessao", "gw_mov_mesas", "gw_cartao_recebido", "gw_controle_repique"}
            Sql("delete from " & tabela & " where idloja=@0", Loja)
        Next
        Sql("delete from gw_config_cx where numero_caixa=@0", Loja)
        Sql("delete from obvivik_numero where numero_caixa=@0", Loja)
        Sql("delete from gw_cadastro_municipio where municipio=@0", MdlLicenca.CidadeEmpresa)
    End Sub

    ''' <summary>A counter order of store 901: one unit of product 90101, paid in cash.</summary>
    Public Shared Sub Pedido(numero As String, Optional valor As Decimal = 10)
        Sql("insert into gw_balcao_temp (idloja,numero_pedido,codigo_produto,descricao_produto,unidade,qtd,unitario,desconto,acrescimo,subtotal,total,excluido,baixa,cpf_cnpj) values (@0,@1,90101,'PRODUTO DE TESTE','UN',1,@2,0,0,@2,@2,0,0,'')", Loja, numero, valor)
        Sql("insert into gw_caixa_detalha (idloja,numero_caixa,numero_pedido,tipo,valor,excluido) values (@0,1,@1,'ESPECIE',@2,0)", Loja, numero, valor)
    End Sub

    ''' <summary>
    ''' The rows MisaLix leaves for an NF-e of store 901 under control number controle: one unit of
    ''' product 90101 sold to a company, its taxes and totals.
    ''' </summary>
    Public Shared Sub NotaFiscal(controle As String)
        Sql("insert into gw_nota_identificacao (idloja,numero_controle,excluido,codigo_uf,codigo_municipio_origem,natureza_operacao,indicador_forma_pagamento,modelo_nf,tipo_operacao,destino,formato_impressao,tipo_emissao,tipo_ambiente,finalidade_emissao,indicador_presenca,indFinal,programa_emissao,programa_versao,data_base,data_emissao,data_saida,gerada_excluida) values (@0,@1,0,35,3550308,'VENDA',0,55,1,1,1,1,2,1,1,0,0,'1.0',curdate(),now(),now(),0)", Loja, controle)
        Sql("insert into gw_nota_produto (idloja,numero_controle,excluido,codigo_produto,descricao,cfop,codigo_ncm,und,qtd,valor_unitario,subtotal,somar_produto) values (@0,@1,0,90101,'PRODUTO DE TESTE','5102','21069090','UN',1,10,10,1)", Loja, controle)
        Sql("insert into gw_nota_icms (idloja,numero_controle,excluido,codigo_produto,grupo_icms) values (@0,@1,0,90101,'102=Tributada pelo Simples Nacional sem permissão de crédito')", Loja, controle)
        Sql("insert into gw_nota_pis (idloja,numero_controle,excluido,codigo_produto,grupo_pis) values (@0,@1,0,90101,'07=Operação Isenta da Contribuição')", Loja, controle)
        Sql("insert into gw_nota_cofins (idloja,numero_controle,excluido,codigo_produto,grupo_cofins) values (@0,@1,0,90101,'07=Operação Isenta da Contribuição')", Loja, controle)
        Sql("insert into gw_nota_ipi (idloja,numero_controle,excluido,codigo_produto,grupo_ipi,CST,cEnq) values (@0,@1,0,90101,'53=Saída não-tributada','53','999')", Loja, controle)
        Sql("insert into gw_nota_emitente (idloja,numero_controle,excluido,cnpj_cpf,razao_social,nome_fantasia,endereco,numero,bairro,codigo_municpio,nome_municipio,estado,cep,codigo_pais,nome_pais,telefone,inscricao_estadual,codigo_regime_tributario) values (@0,@1,0,@2,'EMPRESA DE TESTE LTDA','EMPRESA DE TESTE','RUA DAS FLORES','100','CENTRO',3550308,'SAO PAULO','SP','01001000',1058,'BRASIL','1133334444','111222333444',1)", Loja, controle, MdlLicenca.CnpjEmpresa)
        Sql("insert into gw_nota_destinatario (idloja,numero_controle,excluido,tipo_pessoa,cnpj_cpf,razao_social,endereco,numero,bairro,codigo_municpio,nome_municipio,estado,cep,codigo_pais,nome_pais,telefone,inscricao_estadual,indicador_ie,email) values (@0,@1,0,'JURIDICA','99999999000191','CLIENTE DE TESTE','RUA B','2','CENTRO',3550308,'SAO PAULO','SP','01001000',1058,'BRASIL','1122223333','',9,'')", Loja, controle)
        Sql("insert into gw_nota_frete (idloja,numero_controle,excluido,modulo_frete) values (@0,@1,0,9)", Loja, controle)
        Sql("insert into gw_nota_totais (idloja,numero_controle,excluido,vProd,vNF) values (@0,@1,0,10,10)", Loja, controle)
    End Sub

    ''' <summary>The SAT as it comes out of its box: not yet activated.</summary>
    Public Shared Sub SatNovo()
        GetType(SatDll).GetField("CodigoAtivacao", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ''' <summary>A certificate with its private key, as the company's installer brings it (made here with openssl).</summary>
    Private Shared Function FazCertificado() As X509Certificate2
        Dim arquivo = Path.Combine(Path.GetTempPath(), "ObviVik.Tests", "certificado")
        For Each argumentos In {"req -x509 -newkey rsa:2048 -nodes -subj /CN=EMPRESA_DE_TESTE -days 365 -keyout {0}.key -out {0}.crt",
                                "pkcs12 -export -inkey {0}.key -in {0}.crt -out {0}.pfx -passout pass: -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1"}
            Process.Start(New ProcessStartInfo("openssl", String.Format(argumentos, arquivo)) With {.UseShellExecute = False, .RedirectStandardError = True}).WaitForExit()
        Next
        Return New X509Certificate2(arquivo & ".pfx", "", X509KeyStorageFlags.PersistKeySet)
    End Function

    ''' <summary>
    ''' Puts the certificate in the user's store with its private key. Mono's X509Store keeps only the
    ''' certificate; its own store (Mono.Security) keeps the key beside it.
    ''' </summary>
    Public Shared Sub Instala(c As X509Certificate2)
        Repositorio(Sub(r) r.Add(c))
        Dim gerente = Type.GetType("Mono.Security.X509.X509StoreManager, Mono.Security, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756")
        If gerente Is Nothing Then Return
        Dim certificadoMono = Activator.CreateInstance(gerente.Assembly.GetType("Mono.Security.X509.X509Certificate"), c.RawData)
        certificadoMono.RSA = c.PrivateKey
        gerente.GetProperty("CurrentUser").GetValue(Nothing).Personal.Import(certificadoMono)
    End Sub

    Public Shared Sub Repositorio(acao As Action(Of X509Store))
        Dim repositorio As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        repositorio.Open(OpenFlags.ReadWrite)
        acao(repositorio)
        repositorio.Close()
    End Sub

    Private Shared Vigia As Timer

    ''' <summary>
    ''' While an action is given, the windows ObviVik opens on this thread (its message boxes, a
    ''' report's preview) are first handed to it, then answered as the user would: a box with Yes,
    ''' else OK; any other window closed. Nothing turns it off.
    ''' </summary>
    Public Shared Sub Responde(acao As Action(Of Form))
        If Vigia IsNot Nothing Then Vigia.Dispose() : Vigia = Nothing
        If acao Is Nothing Then Return
        Vigia = New Timer With {.Interval = 150}
        AddHandler Vigia.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal).ToList()
                                       acao(f)
                                       Dim botoes = Todos(f).OfType(Of Button)().ToList()
                                       Dim b = If(botoes.FirstOrDefault(Function(x) x.Text.Replace("&", "").StartsWith("Y", StringComparison.OrdinalIgnoreCase)),
                                                  botoes.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK"))
                                       If f.GetType().Name.Contains("MessageBox") AndAlso b IsNot Nothing Then b.PerformClick() Else f.Close()
                                   Next
                               End Sub
        Vigia.Start()
    End Sub

    Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    Public Shared Sub Privado(f As Object, metodo As String, ParamArray argumentos() As Object)
        f.GetType.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, argumentos)
    End Sub

    ''' <summary>
    ''' Writes the request of register 1 as GwServer's requisicao.php does, fires the timer's tick
    ''' handler and returns the msg of the answer (one pair of enclosing quotes dropped).
    ''' </summary>
    Public Shared Function Pede(solicitacao As String, Optional pedido As String = "", Optional operador As String = "", Optional nomeOperador As String = "",
                                Optional setor As String = "", Optional servico As String = "", Optional novoCodigo As String = "", Optional sessao As String = "") As String
        Dim resposta = Path.Combine(PastaSat, "ObviVikResp1.ini")
        If File.Exists(resposta) Then File.Delete(resposta)
        File.WriteAllLines(Path.Combine(PastaSat, "ObviVikReq1.ini"), {"[NumeroCaixa1]", "NUMERO CAIXA=1", "NUMERO PEDIDO=" & pedido,
            "CODIGO OPERADOR=" & operador, "NOME OPERADOR=" & nomeOperador, "SETOR VENDA=" & setor, "VALOR SERVICO=" & servico,
            "NOVO CODIGO=" & novoCodigo, "SESSAO=" & sessao, "CODIGO ATIVACAO=", "SOLICITACAO=" & solicitacao})
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Privado(Form, "tmrOperacoes_Tick", Form, EventArgs.Empty)
        Dim linha = File.ReadAllLines(resposta).First(Function(l) l.StartsWith("msg="))
        Return linha.Substring(4).Trim(""""c)
    End Function

    Public Shared Function Sql(comando As String, ParamArray valores() As Object) As DataTable
        Dim tabela As New DataTable
        Using conexao As New MySqlConnection("server=127.0.0.1;user id=root;database=evrafen")
            conexao.Open()
            Dim cmd As New MySqlCommand(comando, conexao)
            For i = 0 To valores.Length - 1
                cmd.Parameters.Add(New MySqlParameter With {.ParameterName = "@" & i, .Value = valores(i)})
            Next
            tabela.Load(cmd.ExecuteReader())
        End Using
        Return tabela
    End Function
End Class
