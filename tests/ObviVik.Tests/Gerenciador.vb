Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports ObviVik

''' <summary>
''' ObviVik behind its licence, as frm_gerenciador_Load leaves it: the test fills what the licence
''' would (store 901, register 901, company data), the settings Load reads, a store configuration of
''' its own, then the grid and configuration Load builds. A request goes in as MeltaNo's would, in
''' ObviVikReq1.ini of the Sat folder, and is answered by one tick of the form's timer in ObviVikResp1.ini.
''' </summary>
Public NotInheritable Class Gerenciador
    Public Const Loja As String = "901"
    Public Shared ReadOnly Form As frm_gerenciador = Prepara()
    Private Shared Servidor As Process

    Private Shared Function Prepara() As frm_gerenciador
        MdlLicenca.Idloja = Loja : MdlLicenca.NumeroCaixa = Loja
        MdlLicenca.CnpjEmpresa = "11222333000181" : MdlLicenca.IeEmpresa = "111222333444"
        MdlLicenca.RazaoSocial = "EMPRESA DE TESTE LTDA" : MdlLicenca.NomeFantasia = "EMPRESA DE TESTE"
        MdlLicenca.EnderecoEmpresa = "RUA DAS FLORES" : MdlLicenca.NumeroEmpresa = "100" : MdlLicenca.BairroEmpresa = "CENTRO"
        MdlLicenca.CidadeEmpresa = "SAO PAULO" : MdlLicenca.EstadoEmpresa = "SP" : MdlLicenca.UfEmpresa = "SP" : MdlLicenca.CepEmpresa = "01001000"
        MdlLicenca.DddFixoEmpresa = "11" : MdlLicenca.TelefoneEmpresa = "33334444" : MdlLicenca.ComplementoEmpresa = ""
        ServidorBancoGw = "127.0.0.1" : UsuarioBancoGw = "root" : SenhaBancoGw = "DB_PASSWORD_PLACEHOLDER"
        ' Gwconfig.ini's PASTASAT and PASTAWWW: the folders shared with GwServer.
        Dim pasta = Path.Combine(Path.GetTempPath(), "ObviVik.Tests")
        PastaSat = Path.Combine(pasta, "Sat") : PastaWww = Path.Combine(pasta, "www")
        Directory.CreateDirectory(PastaSat)
        CodigoUsuarioAbertura = "9999" : NomeUsuarioAbertura = "GERENCIADOR" : GravaLogSat = True
        For Each subpasta In {"Sat\Log", "Sat\NFeNFCe\Schemas", "Sat\NFeNFCe\Emissao"}
            Directory.CreateDirectory(Path.Combine(Application.StartupPath, subpasta))
        Next
        PortaWamp = IniciaServidor()
        For Each tabela In {"gw_configuracao", "gw_nota_configuracao", "gw_regime_tributario"}
            Sql("delete from " & tabela & " where idloja=@0", Loja)
        Next
        Sql("delete from gw_config_cx where numero_caixa=@0", Loja)
        Sql("insert into gw_configuracao (idloja,certificado_serial,nfe_modo_conexao,VersaoNFeAutorizacao) values (@0,'',@1,'3.10')", Loja, "Sincrono")
        Sql("insert into gw_config_cx (numero_caixa,codigo_ativacao,numero_serie_sat) values (@0,'123456789','')", Loja)
        Sql("insert into gw_nota_configuracao (idloja,ativo,ambiente,modelo_documento,estado,versao) values (@0,1,'HOMOLOGAÇÃO','55','SP','3.01')", Loja)
        Sql("insert into gw_regime_tributario (idloja,excluido,regime_tributario) values (@0,0,'SIMPLES NACIONAL')", Loja)
        ' The default instance, the one SatGravaLog writes to.
        Dim formularios = GetType(frm_gerenciador).Assembly.GetType("ObviVik.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim f = CType(CallByName(formularios, "frm_gerenciador", CallType.Get), frm_gerenciador)
        Privado(f, "CriaColunasGrid")
        Privado(f, "CarregaConfiguracao")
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
