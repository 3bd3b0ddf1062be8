Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Xunit
Imports ObviVik
Imports G = ObviVik.Tests.Gerenciador

''' <summary>One request per job of ObviVik, as MeltaNo sends it, through ChecagemSolicitacao to its answer.</summary>
Public Class TrabalhosTests
    Private ReadOnly Loja As String = G.Loja

    <Theory>
    <InlineData("PROGRAMA ABERTO", "ABERTO")>
    <InlineData("GERENCIADOR ATIVO", "ATIVO")>
    <InlineData("CONFIG PORTA", "OK")>
    <InlineData("CONSULTA SAT", "SAT EM OPERACAO.")>
    <InlineData("TESTE FIM A FIM", "EMITIDO COM SUCESSO")>
    <InlineData("ATUALIZAR SAT", "SOFTWARE ATUALIZADO COM SUCESSO")>
    <InlineData("CONFIG REDE SAT", "REDE CONFIGURADA COM SUCESSO")>
    <InlineData("CERTIFICADO ICPBRASIL SAT", "CERTIFICADO TRANSMITIDO COM SUCESSO")>
    <InlineData("DESBLOQUEAR SAT", "EQUIPAMENTO SAT DESBLOQUEADO COM SUCESSO.")>
    <InlineData("ASSOCIAR SOFTWARE SAT", "ASSINATURA DO AC REGISTRADA")>
    <InlineData("OBTER NUMERO SERIE SAT", "900004019")>
    <InlineData("ATIVA CERTIFICADO", "SERVICO EM OPERACAO")>
    Public Sub Responde_o_pedido(solicitacao As String, resposta As String)
        Assert.Equal(resposta, G.Pede(solicitacao))
    End Sub

    ' The start after the licence (the session runs it) reads the version of MeltaNoNet.exe beside the program.
    <Fact>
    Public Sub Inicio_mostra_a_versao_do_MeltaNoNet_ao_lado()
        Dim versao = Reflection.AssemblyName.GetAssemblyName(Path.Combine(Application.StartupPath, "MeltaNoNet.exe")).Version
        Assert.Equal("ObviVik vr: " & versao.ToString(2), G.Form.lblversao.Caption)
    End Sub

    <Fact>
    Public Sub Ativar_sat_ativa_o_equipamento_novo_com_o_codigo_do_caixa()
        G.SatNovo()
        Assert.Equal("ATIVADO CORRETAMENTE", G.Pede("ATIVAR SAT"))
        Assert.StartsWith("0", G.Pede("CONSULTA OPERACIONAL SAT"))
    End Sub

    <Fact>
    Public Sub Consulta_operacional_devolve_o_estado_do_sat()
        Dim campos = G.Pede("CONSULTA OPERACIONAL SAT").Split("|"c)
        Assert.Equal({"10000", "900004019"}, {campos(1), campos(5)})
    End Sub

    <Fact>
    Public Sub Bloquear_sat_bloqueia_ate_desbloquear()
        Assert.Equal("EQUIPAMENTO SAT BLOQUEADO COM SUCESSO.", G.Pede("BLOQUEAR SAT"))
        Assert.EndsWith("|1", G.Pede("CONSULTA OPERACIONAL SAT"))
        G.Pede("DESBLOQUEAR SAT")
    End Sub

    <Fact>
    Public Sub Trocar_codigo_sat_passa_a_usar_o_novo_codigo()
        Assert.Equal("CODIGO DE ATIVACAO ALTERADO COM SUCESSO.", G.Pede("TROCAR CODIGO SAT", novoCodigo:="987654321"))
        Assert.Equal("10000", G.Pede("CONSULTA OPERACIONAL SAT").Split("|"c)(1))
        G.Pede("TROCAR CODIGO SAT", novoCodigo:="123456789")
    End Sub

    <Fact>
    Public Sub Consultar_sessao_devolve_o_resultado_de_uma_sessao_anterior()
        Dim sessao = G.Pede("CONSULTA OPERACIONAL SAT").Split("|"c)(0)
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("CONSULTAR SESSAO", sessao:=CInt(sessao).ToString))
    End Sub

    <Fact>
    Public Sub Extrair_log_sat_grava_o_log_e_o_registra()
        Assert.Equal("TRANSFERENCIA COMPLETA", G.Pede("EXTRAIR LOG SAT"))
        Dim caminho = G.Sql("select caminho_arquivo from obvivik_log where idloja=@0 order by id desc", Loja).Rows(0)(0).ToString
        Assert.True(File.Exists(Path.Combine(PastaWww, "Gwfuncoes", "sat", caminho.Substring(caminho.IndexOf("LogsExtraido")))))
    End Sub

    <Fact>
    Public Sub Cupom_sat_emite_o_cfe_do_pedido()
        G.Pedido("901101")
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("CUPOM SAT", pedido:="901101", setor:="BALCAO"))
        Dim cupom = G.Sql("select chave_xml,sat_numero_serie,sat_numero_cfe from obvivik_cupom where idloja=@0 and numero_pedido=901101 and excluido=0", Loja).Rows(0)
        Assert.StartsWith("CFe35", cupom("chave_xml").ToString)
        Assert.Equal("900004019", cupom("sat_numero_serie"))
        Assert.Equal(cupom("chave_xml").ToString.Substring(3), G.Sql("select sat_numero_cupom from gw_caixa_detalha where idloja=@0 and numero_pedido=901101", Loja).Rows(0)(0))
    End Sub

    ' An amount with cents above 131 thousand keeps its cents in the sale sent to the SAT.
    <Fact>
    Public Sub Cupom_sat_de_valor_alto_leva_os_centavos()
        G.Pedido("901105", 150000.55D)
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("CUPOM SAT", pedido:="901105", setor:="BALCAO"))
        Dim chave = G.Sql("select chave_xml from obvivik_cupom where idloja=@0 and numero_pedido=901105 and excluido=0", Loja).Rows(0)(0).ToString
        Dim cfe = Directory.GetFiles(Application.StartupPath, "*AD" & chave.Substring(3) & ".xml", SearchOption.AllDirectories).First()
        Assert.Equal("150000.55", Xml.Linq.XDocument.Load(cfe).Descendants("vCFe").First().Value)
    End Sub

    <Fact>
    Public Sub Cancelamento_cupom_sat_cancela_o_ultimo_cfe()
        G.Pedido("901102")
        G.Pede("CUPOM SAT", pedido:="901102", setor:="BALCAO")
        Assert.Equal("CUPOM CANCELADO COM SUCESSO + CONTEUDO CF E SAT CANCELADO.", G.Pede("CANCELAMENTO CUPOM SAT", pedido:="901102", setor:="BALCAO"))
        Assert.Equal(1, G.Sql("select id from obvivik_cancelamento where idloja=@0 and numero_pedido=901102", Loja).Rows.Count)
    End Sub

    <Fact>
    Public Sub Nfce_cupom_emite_a_nfce_do_pedido()
        G.Pedido("901103")
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("NFCE CUPOM", pedido:="901103", setor:="BALCAO"))
        Dim cupom = G.Sql("select chave_xml,nprot,sat_numero_cfe,sat_numero_serie from obvivik_cupom where idloja=@0 and numero_pedido=901103", Loja).Rows(0)
        Assert.Equal("65", cupom("chave_xml").ToString.Substring(20, 2))
        Assert.NotEqual("", cupom("nprot"))
        Assert.Equal(1, G.Sql("select finalizada from gw_nfce_controle where idloja=@0 and numero_nota=@1 and serie_nota=@2", Loja, cupom("sat_numero_cfe"), cupom("sat_numero_serie")).Rows(0)(0))
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Sat", "NFeNFCe", cupom("chave_xml") & "-nfe.xml")))
    End Sub

    <Fact>
    Public Sub Nfce_cancelar_cupom_cancela_a_nfce_do_pedido()
        G.Pedido("901104")
        G.Pede("NFCE CUPOM", pedido:="901104", setor:="BALCAO")
        Assert.Equal("OPERACAO REALIZADA COM SUCESSO", G.Pede("NFCE CANCELAR CUPOM", pedido:="901104", setor:="BALCAO"))
        Assert.Equal("135", G.Sql("select msg_retorno from obvivik_cancelamento where idloja=@0 and numero_pedido=901104", Loja).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Nfce_inutilizacao_inutiliza_a_faixa_pedida()
        Assert.Equal("OPERACAO REALIZADA COM SUCESSO", G.Pede("NFCE INUTILIZACAO", pedido:="7|40|42", setor:="BALCAO"))
        Dim faixa = G.Sql("select nnfini,nnffin,numero_protocolo from gw_nfce_inutilizacao where idloja=@0 and serie_nota='7'", Loja).Rows(0)
        Assert.Equal({"40", "42"}, {faixa("nnfini").ToString, faixa("nnffin").ToString})
        Assert.NotEqual("", faixa("numero_protocolo"))
    End Sub

    <Fact>
    Public Sub Emissao_nfe_autoriza_a_nota_e_grava_xml_e_danfe()
        G.NotaFiscal("90111")
        Assert.Equal("OK", G.Pede("EMISSAO NFE", pedido:="90111", operador:=Loja))
        Dim nota = G.Sql("select chNFe,nProt,cStat,caminho_xml,caminho_danfe from gw_nota_identificacao where idloja=@0 and numero_controle=90111", Loja).Rows(0)
        Assert.Equal(44, nota("chNFe").ToString.Length)
        Assert.Equal("100", nota("cStat").ToString)
        Assert.True(File.Exists(nota("caminho_xml").ToString) AndAlso File.Exists(nota("caminho_danfe").ToString))
    End Sub

    <Fact>
    Public Sub Cancelamento_nfe_registra_o_evento_de_cancelamento()
        G.NotaFiscal("90112")
        G.Pede("EMISSAO NFE", pedido:="90112", operador:=Loja)
        Assert.Equal("OK", G.Pede("CANCELAMENTO NFE", pedido:="90112", operador:=Loja, nomeOperador:="CLIENTE DESISTIU DA COMPRA"))
        Assert.Equal("135", G.Sql("select cstat from gw_nota_evento where idloja=@0 and numero_controle=90112 and tipo_evento='110111'", Loja).Rows(0)(0))
        ' The event sent to SEFAZ, as ObviVik saves it, carries the reason typed.
        Dim chave = G.Sql("select chNFe from gw_nota_identificacao where idloja=@0 and numero_controle=90112", Loja).Rows(0)(0).ToString
        Assert.Contains(Directory.GetFiles(Path.Combine(Application.StartupPath, "Sat", "NFeNFCe", "Emissao"), "*-ped-eve.xml").Select(AddressOf File.ReadAllText),
                        Function(evento) evento.Contains("<chNFe>" & chave & "</chNFe>") AndAlso evento.Contains("<xJust>CLIENTE DESISTIU DA COMPRA</xJust>"))
    End Sub

    <Fact>
    Public Sub Carta_correcao_nfe_registra_a_correcao()
        G.NotaFiscal("90113")
        G.Pede("EMISSAO NFE", pedido:="90113", operador:=Loja)
        Assert.Equal("OK", G.Pede("CARTA CORRECAO NFE", pedido:="90113", operador:=Loja, nomeOperador:="ENDERECO DE ENTREGA CORRIGIDO"))
        Assert.Equal("1", G.Sql("select numero_evento from gw_nota_evento where idloja=@0 and numero_controle=90113 and tipo_evento='110110'", Loja).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub Inutilizacao_nfe_registra_a_faixa_inutilizada()
        Assert.Equal("OK", G.Pede("INUTILIZACAO NFE", pedido:="80", nomeOperador:="81", setor:="3", operador:=Loja, sessao:="NUMERACAO NAO UTILIZADA", novoCodigo:="11222333000181"))
        Assert.Equal("102", G.Sql("select cstat from gw_nota_inutilizacao where idloja=@0 and numero_inicial=80 and numero_final=81", Loja).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Consultar_certificado_devolve_a_validade_do_certificado_da_loja()
        Assert.Equal(G.Certificado.GetExpirationDateString, G.Pede("CONSULTAR CERTIFICADO"))
    End Sub

    <Fact>
    Public Sub Criar_chave_vinculacao_assina_os_cnpjs_com_a_chave_do_provedor()
        Dim assinatura = Convert.FromBase64String(G.Pede("CRIAR CHAVE VINCULACAO", pedido:="11222333000181"))
        Dim chave As New RSACryptoServiceProvider(New CspParameters(1, "") With {.Flags = CspProviderFlags.UseDefaultKeyContainer})
        Assert.True(chave.VerifyData(Text.Encoding.ASCII.GetBytes("00000000000000" & "11222333000181"), "SHA256", assinatura))
    End Sub

    <Fact>
    Public Sub Rps_gera_numero_e_serie()
        Dim serie = G.Pede("RPS GERA SERIE")
        Dim primeiro = G.Pede("RPS GERA NUMERO").Split("|"c)
        Dim segundo = G.Pede("RPS GERA NUMERO").Split("|"c)
        Assert.Equal({CStr(CInt(primeiro(0)) + 1), serie}, segundo)
        Assert.Equal(serie, primeiro(1))
    End Sub
End Class
