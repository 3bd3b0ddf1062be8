Imports System.IO
Imports MySql.Data.MySqlClient
Imports Xunit
Imports ObviVik
Imports G = ObviVik.Tests.Gerenciador

''' <summary>The rules, branches and error paths the jobs rest on.</summary>
Public Class RegrasTests
    Private ReadOnly Loja As String = G.Loja

    Private Function Linhas(sql As String, ParamArray valores() As Object) As Integer
        Return G.Sql(sql, valores).Rows.Count
    End Function

    ' Dispatch: the request's keys are blanked before the job runs, so the next tick does not run it again.
    <Fact>
    Public Sub Um_pedido_e_atendido_uma_vez()
        G.Pede("PROGRAMA ABERTO")
        File.Delete(Path.Combine(PastaSat, "ObviVikResp1.ini"))
        G.Privado(G.Form, "tmrOperacoes_Tick", G.Form, EventArgs.Empty)
        Assert.False(File.Exists(Path.Combine(PastaSat, "ObviVikResp1.ini")))
    End Sub

    ' A request whose job fails leaves the polling on for the requests after it.
    <Fact>
    Public Sub Pedido_que_falha_nao_para_os_seguintes()
        Try
            G.Pede("CONSULTAR SESSAO")
        Catch ex As FileNotFoundException
        End Try
        Assert.True(G.Form.tmrOperacoes.Enabled)
    End Sub

    ' SAT replies: the result code of the device's answer picks the text sent back.
    <Fact>
    Public Sub Cupom_sat_com_codigo_de_ativacao_errado_e_recusado()
        Dim codigo = mdl_sat.CodigoAtivacaoSat
        G.Pedido("901201")
        mdl_sat.CodigoAtivacaoSat = "111111111"
        Try
            Assert.Equal("CODIGO DE ATIVACAO INVALIDO.", G.Pede("CUPOM SAT", pedido:="901201", setor:="BALCAO"))
        Finally
            mdl_sat.CodigoAtivacaoSat = codigo
        End Try
        Assert.Equal(0, Linhas("select id from obvivik_cupom where idloja=@0 and numero_pedido=901201", Loja))
    End Sub

    <Fact>
    Public Sub Cupom_sat_sem_itens_devolve_o_alerta_do_sat()
        Assert.Equal("REJEICAO: ERRO NAO IDENTIFICADO I", G.Pede("CUPOM SAT", pedido:="901202", setor:="BALCAO"))
    End Sub

    <Fact>
    Public Sub Cupom_sat_ja_emitido_nao_e_emitido_de_novo()
        G.Pedido("901203")
        G.Pede("CUPOM SAT", pedido:="901203", setor:="BALCAO")
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("CUPOM SAT", pedido:="901203", setor:="BALCAO"))
        Assert.Equal(1, Linhas("select id from obvivik_cupom where idloja=@0 and numero_pedido=901203", Loja))
    End Sub

    ' A line of product 9999 in the order goes on the receipt once.
    <Fact>
    Public Sub Cupom_sat_com_linha_9999_a_leva_uma_vez()
        G.Sql("insert into gw_produto (idloja,codigo,descricao,excluido,grupo_fiscal,ean,codigo_ncm,cfop_dentro,und_venda,codigo_cest,origem_produto) values (@0,9999,'TAXA DE ENTREGA',0,'TESTE','','21069090','5102','UN','','0')", Loja)
        G.Pedido("901205")
        G.Sql("insert into gw_balcao_temp (idloja,numero_pedido,codigo_produto,descricao_produto,unidade,qtd,unitario,desconto,acrescimo,subtotal,total,excluido,baixa,cpf_cnpj) values (@0,901205,9999,'TAXA DE ENTREGA','UN',1,5,0,0,5,5,0,0,'')", Loja)
        G.Sql("update gw_caixa_detalha set valor=15 where idloja=@0 and numero_pedido=901205", Loja)
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("CUPOM SAT", pedido:="901205", setor:="BALCAO"))
    End Sub

    ' NF-e: what stops an emission before SEFAZ, and SEFAZ's answers to events and voiding.
    <Fact>
    Public Sub Emissao_nfe_sem_certificado_configurado_e_cancelada()
        G.NotaFiscal("90121")
        G.Sql("update gw_configuracao set certificado_serial='' where idloja=@0", Loja)
        Try
            Assert.Equal("Certificado não foi configurado,operação cancelada!", G.Pede("EMISSAO NFE", pedido:="90121", operador:=Loja))
        Finally
            G.Sql("update gw_configuracao set certificado_serial=@1 where idloja=@0", Loja, G.Certificado.SerialNumber)
            G.Privado(G.Form, "CarregaConfiguracao")
        End Try
    End Sub

    <Fact>
    Public Sub Emissao_nfe_sem_o_certificado_no_repositorio_vai_sem_assinatura_e_e_recusada()
        G.NotaFiscal("90126")
        G.Repositorio(Sub(r) r.Remove(G.Certificado))
        Try
            Assert.Equal("Rejeição: Falha no Schema XML do lote de NFe", G.Pede("EMISSAO NFE", pedido:="90126", operador:=Loja))
        Finally
            G.Instala(G.Certificado)
        End Try
        Assert.Equal("", G.Sql("select concat(ifnull(chNFe,''),ifnull(nProt,'')) from gw_nota_identificacao where idloja=@0 and numero_controle=90126", Loja).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Emissao_nfe_sem_a_danfe_grava_o_protocolo()
        G.NotaFiscal("90127")
        ' The DANFE page cannot write its PDF where a file stands in for its folder.
        Dim pdfs = Path.Combine(PastaWww, "NFePHP")
        If Directory.Exists(pdfs) Then Directory.Delete(pdfs, True)
        File.WriteAllText(pdfs, "")
        Try
            G.Pede("EMISSAO NFE", pedido:="90127", operador:=Loja)
        Finally
            File.Delete(pdfs)
        End Try
        Assert.Equal(44, G.Sql("select chNFe from gw_nota_identificacao where idloja=@0 and numero_controle=90127", Loja).Rows(0)(0).ToString.Length)
    End Sub

    ' An exempt item (ICMS group 40) of a product bought from an importer carries the origin MisaLix saved for it.
    <Fact>
    Public Sub Emissao_nfe_de_item_isento_leva_a_origem_gravada()
        G.NotaFiscal("90128")
        G.Sql("update gw_nota_icms set grupo_icms='40=Isenta',40_orig='2',40_CST='40' where idloja=@0 and numero_controle=90128", Loja)
        Assert.Equal("OK", G.Pede("EMISSAO NFE", pedido:="90128", operador:=Loja))
        Dim arquivo = G.Sql("select caminho_xml from gw_nota_identificacao where idloja=@0 and numero_controle=90128", Loja).Rows(0)(0).ToString
        Assert.Equal("2", Xml.Linq.XDocument.Load(arquivo).Descendants().First(Function(e) e.Name.LocalName = "orig").Value)
    End Sub

    ' The dated folder of the note cannot be made (a file stands where the folder of its year goes): the answer gives
    ' that reason, and no note is filed under a folder named after a failure.
    <Fact>
    Public Sub Emissao_nfe_sem_a_pasta_do_dia_diz_por_que()
        G.NotaFiscal("90130")
        G.Sql("update gw_nota_identificacao set data_base='2001-01-01' where idloja=@0 and numero_controle=90130", Loja)
        Dim ano = Path.Combine(Application.StartupPath, "Sat", "NFe", "Emissao", Loja, "2001")
        Directory.CreateDirectory(Path.GetDirectoryName(ano))
        File.WriteAllText(ano, "")
        Dim resposta As String
        Try
            resposta = G.Pede("EMISSAO NFE", pedido:="90130", operador:=Loja)
        Finally
            File.Delete(ano)
        End Try
        Assert.DoesNotContain("False", resposta)
        Assert.Contains("2001", resposta)
        Assert.DoesNotContain("False", G.Sql("select ifnull(caminho_xml,'') from gw_nota_identificacao where idloja=@0 and numero_controle=90130", Loja).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub Emissao_nfe_sem_produtos_e_cancelada()
        Assert.Equal("Não foi possível obter o numero de controle,operação cancelada!", G.Pede("EMISSAO NFE", pedido:="90122", operador:=Loja))
    End Sub

    <Fact>
    Public Sub Cancelamento_nfe_ja_cancelada_devolve_a_recusa_da_sefaz()
        G.NotaFiscal("90123")
        G.Pede("EMISSAO NFE", pedido:="90123", operador:=Loja)
        G.Pede("CANCELAMENTO NFE", pedido:="90123", operador:=Loja, nomeOperador:="CLIENTE DESISTIU DA COMPRA")
        Assert.Equal("Rejeição: NF-e já está cancelada na base de dados da SEFAZ", G.Pede("CANCELAMENTO NFE", pedido:="90123", operador:=Loja, nomeOperador:="CLIENTE DESISTIU DA COMPRA"))
        Assert.Equal(1, Linhas("select id from gw_nota_evento where idloja=@0 and numero_controle=90123", Loja))
    End Sub

    <Fact>
    Public Sub Cancelamento_de_nota_gerada_e_excluida_nao_vai_a_sefaz()
        G.NotaFiscal("90124")
        G.Sql("update gw_nota_identificacao set gerada_excluida=1 where idloja=@0 and numero_controle=90124", Loja)
        Assert.Equal("OK", G.Pede("CANCELAMENTO NFE", pedido:="90124", operador:=Loja))
        Assert.Equal(0, Linhas("select id from gw_nota_evento where idloja=@0 and numero_controle=90124", Loja))
    End Sub

    <Fact>
    Public Sub Segunda_carta_de_correcao_leva_o_numero_seguinte()
        G.NotaFiscal("90125")
        G.Pede("EMISSAO NFE", pedido:="90125", operador:=Loja)
        G.Pede("CARTA CORRECAO NFE", pedido:="90125", operador:=Loja, nomeOperador:="PRIMEIRA CORRECAO DA NOTA")
        Assert.Equal("OK", G.Pede("CARTA CORRECAO NFE", pedido:="90125", operador:=Loja, nomeOperador:="SEGUNDA CORRECAO DA NOTA"))
        Assert.Equal("2", G.Sql("select max(numero_evento) from gw_nota_evento where idloja=@0 and numero_controle=90125", Loja).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub Inutilizacao_de_faixa_ja_inutilizada_e_recusada()
        G.Pede("INUTILIZACAO NFE", pedido:="90", nomeOperador:="95", setor:="4", operador:=Loja, sessao:="NUMERACAO NAO UTILIZADA", novoCodigo:="11222333000181")
        Assert.StartsWith("Rejeição: Uma NF-e da faixa", G.Pede("INUTILIZACAO NFE", pedido:="93", nomeOperador:="99", setor:="4", operador:=Loja, sessao:="NUMERACAO NAO UTILIZADA", novoCodigo:="11222333000181"))
        Assert.Equal(1, Linhas("select id from gw_nota_inutilizacao where idloja=@0 and numero_serie=4", Loja))
    End Sub

    ' Grouped cards: receiving the card typed records a receipt row for every card of its grouping, with its order.
    <Fact>
    Public Sub Cartao_agrupado_recebido_grava_todos_os_cartoes_do_grupo()
        G.Sql("insert into gw_cartaoagrupado (cartao,numero) values ('90141',90140),('90142',90140)")
        G.Sql("insert into gw_mov_mesas (idloja,mesa,numero_pedido,excluido,baixa,finalizado) values (@0,'90141',901411,0,0,1),(@0,'90142',901421,0,0,1)", Loja)
        mdlfuncoesgerais.MesaCartaoInformadoTeclado = "90141"
        Try
            Assert.True(mdlfuncoesgerais.VendasGravaCartaoMesaAgrupado())
            Assert.Equal({"90141|901411", "90142|901421"}, G.Sql("select concat(numero_cartao,'|',numero_pedido) from gw_cartao_recebido where idloja=@0 and numero_agrupamento=90140 order by numero_cartao", Loja).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Finally
            mdlfuncoesgerais.MesaCartaoInformadoTeclado = ""
            G.Sql("delete from gw_cartaoagrupado where numero=90140")
        End Try
    End Sub

    ' Tip: a bill of 100,00 paid by a cheque of 110,00 and a card of 50,00 leaves a tip of 60,00, confirmed and recorded whole.
    <Fact>
    Public Sub Repique_de_cheque_e_cartao_grava_o_valor_confirmado()
        G.Sql("insert into gw_caixa_detalha (idloja,numero_caixa,numero_pedido,tipo,valor,excluido) values (@0,1,901501,'CHEQUE',110,0),(@0,1,901501,'CREDITO',50,0)", Loja)
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Dim mensagens As New List(Of String)
        Try
            G.Responde(Sub(f) mensagens.Add(f.Text))
            Assert.True(mdlfuncoesgerais.VendasControleRepique("901501", "100,00"))
        Finally
            G.Responde(Nothing)
        End Try
        Assert.NotEmpty(mensagens)
        Assert.Equal(60D, CDec(G.Sql("select sum(valor) from gw_controle_repique where idloja=@0 and numero_pedido=901501", Loja).Rows(0)(0)))
    End Sub

    ' Reports: a chart given to a report's printout goes with it to the preview.
    <Fact>
    Public Sub Relatorio_com_grafico_abre_a_previa()
        Dim grafico As Object = New DevExpress.XtraCharts.ChartControl()
        Dim previa As Form = Nothing
        Try
            G.Responde(Sub(f) previa = f)
            mdlfuncoesgerais.FormataImpressaoRelatorio(New DevExpress.XtraGrid.GridControl(), "HISTORICO", "", False, "", Nothing, grafico)
        Finally
            G.Responde(Nothing)
        End Try
        Assert.NotNull(previa)
    End Sub

    ' Numbering: RPS keeps only the number just issued; NFC-e numbers past nine digits open a new series;
    ' an NF-e issued while another till of the store is taking the next NF-e number waits for it and takes the one after;
    ' an RPS or NFC-e number taken while another till of the store takes one is the till's own.
    <Fact>
    Public Sub Nfe_emitida_enquanto_outro_caixa_numera_leva_o_numero_seguinte()
        G.NotaFiscal("90129")
        Using outroCaixa As New MySqlConnection("server=127.0.0.1;user id=root;database=evrafen")
            outroCaixa.Open()
            Dim transacao = outroCaixa.BeginTransaction()
            Dim contador = " where idloja=" & Loja & " and ambiente='HOMOLOGACAO'"
            Dim numeroOutro = CLng(New MySqlCommand("select numero_nfe from gw_nota_numero_nota" & contador & " for update", outroCaixa) With {.Transaction = transacao}.ExecuteScalar()) + 1
            Dim outro = Threading.Tasks.Task.Run(Sub()
                                                     Threading.Thread.Sleep(3000)
                                                     Call New MySqlCommand("update gw_nota_numero_nota set numero_nfe=" & numeroOutro & contador, outroCaixa) With {.Transaction = transacao}.ExecuteNonQuery()
                                                     transacao.Commit()
                                                 End Sub)
            Assert.Equal("OK", G.Pede("EMISSAO NFE", pedido:="90129", operador:=Loja))
            outro.Wait()
            Assert.Equal(CStr(numeroOutro + 1), G.Sql("select numero_nota from gw_nota_identificacao where idloja=@0 and numero_controle=90129", Loja).Rows(0)(0).ToString)
        End Using
    End Sub

    ''' <summary>
    ''' The number the request takes and the one another till of the store inserts into tabela while
    ''' the request's own insert waits for it.
    ''' </summary>
    Private Function NumerosJuntoComOutroCaixa(tabela As String, pede As Func(Of String)) As String()
        Using outroCaixa As New MySqlConnection("server=127.0.0.1;user id=root;database=evrafen")
            outroCaixa.Open()
            Dim transacao = outroCaixa.BeginTransaction()
            Call New MySqlCommand("select id from " & tabela & " for update", outroCaixa) With {.Transaction = transacao}.ExecuteScalar()
            Dim outro = Threading.Tasks.Task.Run(Function()
                                                     Threading.Thread.Sleep(3000)
                                                     Dim numero = New MySqlCommand("insert into " & tabela & " (idloja) values (" & Loja & "); select last_insert_id()", outroCaixa) With {.Transaction = transacao}.ExecuteScalar().ToString
                                                     transacao.Commit()
                                                     Return numero
                                                 End Function)
            Return {pede(), outro.Result}
        End Using
    End Function

    <Fact>
    Public Sub Rps_pedido_junto_com_outro_caixa_leva_o_proprio_numero()
        Dim numeros = NumerosJuntoComOutroCaixa("gw_rps_numero", Function() G.Pede("RPS GERA NUMERO").Split("|"c)(0))
        Assert.NotEqual(numeros(1), numeros(0))
    End Sub

    <Fact>
    Public Sub Nfce_emitida_junto_com_outro_caixa_leva_o_proprio_numero()
        G.Pedido("901206")
        Dim numeros = NumerosJuntoComOutroCaixa("gw_nfce_numero", Function()
                                                                      G.Pede("NFCE CUPOM", pedido:="901206", setor:="BALCAO")
                                                                      Return G.Sql("select sat_numero_cfe from obvivik_cupom where idloja=@0 and numero_pedido=901206", Loja).Rows(0)(0).ToString
                                                                  End Function)
        Assert.NotEqual(numeros(1), numeros(0))
    End Sub

    <Fact>
    Public Sub Rps_guarda_so_o_ultimo_numero()
        G.Pede("RPS GERA NUMERO")
        Dim ultimo = G.Pede("RPS GERA NUMERO").Split("|"c)(0)
        Assert.Equal({ultimo}, G.Sql("select id from gw_rps_numero where idloja=@0", Loja).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub Nfce_alem_de_nove_digitos_abre_nova_serie()
        G.Sql("insert into gw_nfce_serie (idloja) values (@0)", Loja)
        G.Sql("insert into gw_nfce_numero (id,idloja) values (999999999,@0)", Loja)
        Dim antiga = G.Sql("select max(id) from gw_nfce_serie where idloja=@0", Loja).Rows(0)(0).ToString
        G.Pedido("901204")
        Assert.Equal("EMITIDO COM SUCESSO", G.Pede("NFCE CUPOM", pedido:="901204", setor:="BALCAO"))
        Dim cupom = G.Sql("select sat_numero_cfe,sat_numero_serie from obvivik_cupom where idloja=@0 and numero_pedido=901204", Loja).Rows(0)
        Assert.Equal("1", cupom("sat_numero_cfe"))
        Assert.True(CInt(cupom("sat_numero_serie")) > CInt(antiga))
    End Sub
End Class
