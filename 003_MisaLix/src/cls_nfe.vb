Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' One NF-e of a store as MisaLix keeps it in the gw_nota_* tables: its parts, the saving of an
''' item with its taxes and totals, the lists of the emission and management screens, and the
''' operations the fiscal manager (ObviVik) runs on it, requested through the local server's
''' request page and answered on its answer page.
''' </summary>
Public Class cls_nfe

    Public Configuracao As New cls_nfe_config
    Public Indentificacao As New cls_nfe_identificacao
    Public Emitente As New cls_emitente
    Public Destinatario As New cls_destinatario
    Public Produto As New cls_produto
    Public Faturamento As New cls_cobranca_nfe
    Public Frete As New cls_nfe_frete
    Public DocumentoReferenciado As New cls_documento_referenciado
    Public NfeTotais As New cls_total_nfe
    Public Evento As New cls_nfe_eventos

    Public Property UtilitarioBarra As cls_utilitarios
    Public Property Ocorrencia As String = ""
    ''' <summary>
    ''' The zip file EnviarDanfeXml writes, or the folder ExportarDanfeXml copies into.
    ''' </summary>
    Public Property NomeArquivoZip As String
    Public Property IdLojaCadastro As Double
    ''' <summary>
    ''' Quote numbers joined by "|".
    ''' </summary>
    Public Property NumeroOrcamento As String
    Public Property InutilitacaoInicio As String
    Public Property InutilizacaoFinal As String
    Public Property InutilizacaoSerie As String
    Public Property InutilizacaoMotivo As String

    ''' <summary>
    ''' Seconds the fiscal manager has to answer one request.
    ''' </summary>
    Public Shared TempoLimiteGerenciador As Integer = 120

    ''' <summary>
    ''' Saves the item in Produto on the note in Indentificacao (a note without a control number is
    ''' started): checks issuer, recipient and item first, then writes identification, issuer,
    ''' recipient, item, its taxes and the note's totals.
    ''' </summary>
    Public Sub GravaProduto()
        Try
            With Indentificacao
                Emitente.DataEmissao = .DataEmissao : Destinatario.DataEmissao = .DataEmissao : Produto.DataEmissao = .DataEmissao
                Emitente.NumeroOrcamento = .NumeroOrcamento : Destinatario.NumeroOrcamento = .NumeroOrcamento : Produto.NumeroOrcamento = .NumeroOrcamento
                .IdLojaCadastro = Emitente.IdLojaCadastro
            End With
            Emitente.ValidaEmitente()
            Destinatario.ValidaDadosDestinatario()
            ' The tax groups are kept by the states' full names, as the tax group screen saves them.
            Dim estados As New cls_utilitarios
            Produto.EstadoOrigem = estados.CarregaNomeEstadoPelaUf(EstadoEmpresa)
            Produto.EstadoDestinatario = estados.CarregaNomeEstadoPelaUf(Destinatario.UF)
            Produto.ConsumidorFinal = Indentificacao.consumidorFinal
            Produto.ValidaProduto()

            Indentificacao.GravaIdentificacao()
            Emitente.NumeroControle = Indentificacao.NumeroControle
            Destinatario.NumeroControle = Indentificacao.NumeroControle
            Produto.NumeroControle = Indentificacao.NumeroControle
            Emitente.GravarEmitente()
            Destinatario.GravaDestinatario()
            Produto.GravaProduto()
            Produto.GravaImposto()
            GravaTotais()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the note's items and taxes into gw_nota_totais.
    ''' </summary>
    Private Sub GravaTotais()
        With NfeTotais
            .IdLojaCadastro = Produto.IdLojaCadastro
            .NumeroControle = Produto.NumeroControle
            .NumeroOrcamento = Produto.NumeroOrcamento
            .DataEmissao = Produto.DataEmissao
            .vBC = Produto.ObterValorBaseCalculoImposto
            .vICMS = Produto.ObterValorIcms
            .vICMSDeson = Produto.ObterValorImpostoVICMSDeson
            .vBCST = Produto.ObterValorBaseCalculoST
            .vST = Produto.ObterValorST
            .vProd = Produto.ObterTotalProdutoServico
            .vFrete = Produto.ObterValorFrete
            .vSeg = Produto.ObterValorSeguro
            .vDesc = Produto.ObterValorDesconto
            .vII = Produto.ObterValorImpostoImportacao
            .vIPI = Produto.ObterValorImpostoIPI
            .vPIS = Produto.ObterValorImpostoPIS
            .vCOFINS = Produto.ObterValorImpostoCOFINS
            .vOutro = Produto.ObterValorImpostoOUTRO
            .vNF = Produto.ObterTotalGeralOrcamento + CDbl(.vST)
            .vTotTrib = Produto.ObterValorImpostoVTotTrib
            .vFCPUFDest = Produto.ObterValorFCP
            .vICMSUFDest = Produto.ObterValorIcmsUfDestino
            .vICMSUFRemet = Produto.ObterValorIcmsUfRemetente
            .GravaTotal()
        End With
    End Sub

    ''' <summary>
    ''' Drops one item (and its tax rows) from the note in Indentificacao and sums the totals again.
    ''' </summary>
    Public Sub ExcluiProdutoEmissao(ByVal codigoProduto As String)
        Try
            For Each tabela As String In {"gw_nota_produto", "gw_nota_icms", "gw_nota_icms_inter", "gw_nota_pis", "gw_nota_cofins", "gw_nota_ipi"}
                ConsultaMysqlParametros("update " & tabela & " set excluido=1 where excluido=0 and idloja=@p0 and numero_controle=@p1 and codigo_produto=@p2", Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle, codigoProduto)
            Next
            Produto.IdLojaCadastro = Indentificacao.IdLojaCadastro
            Produto.NumeroControle = Indentificacao.NumeroControle
            Indentificacao.CarregaDadosIndentificacao()
            Produto.NumeroOrcamento = Indentificacao.NumeroOrcamento
            Produto.DataEmissao = Indentificacao.DataEmissao
            GravaTotais()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drops a note that was never emitted, with every part of it.
    ''' </summary>
    Public Sub ExcluiNfePendente()
        Try
            For Each tabela As String In {"gw_nota_identificacao", "gw_nota_emitente", "gw_nota_destinatario", "gw_nota_produto", "gw_nota_icms", "gw_nota_icms_inter", "gw_nota_pis",
                                          "gw_nota_cofins", "gw_nota_ipi", "gw_nota_totais", "gw_nota_faturamento", "gw_nota_frete", "gw_nota_volume", "gw_nota_referenciado"}
                ConsultaMysqlParametros("update " & tabela & " set excluido=1 where excluido=0 and idloja=@p0 and numero_controle=@p1", Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The items of the note in Indentificacao, under the captions of the screens' item grids.
    ''' </summary>
    Public Function CarregaProdutoNfeEmissao() As DataTable
        Try
            Return ConsultaMysqlParametros("select p.codigo_produto as 'Código',p.descricao as 'Descrição',p.qtd as 'Qtd',p.und as 'Und',p.valor_unitario as 'V.Unitário',p.subtotal as 'SubTotal'," &
                                           "p.valor_frete as '(+)V.Frete',p.valor_seguro as '(+)V.Seguro',p.valor_acrescimo as '(+)V.Acréscimo',p.valoripi as '(+)V.IPI',0 as '(+)V.II'," &
                                           "(select ifnull(sum(`10_vicmsst`+`30_vicmsst`+`70_vicmsst`+`201_vicmsst`+`202_vicmsst`+`203_vicmsst`),0) from gw_nota_icms c where c.excluido=0 and c.idloja=p.idloja and c.numero_controle=p.numero_controle and c.codigo_produto=p.codigo_produto) as '(+)V.ST'," &
                                           "p.valor_desconto as '(-)V.Desconto',p.total as 'Total',p.grupo_icms as 'Grupo Icms',p.grupo_pis as 'Grupo Pis',p.grupo_cofins as 'Grupo Cofins',p.grupo_ipi as 'Grupo Ipi'," &
                                           "p.cfop as 'Cfop',p.infadprod as 'Obs.Produto',p.grupo_fiscal as 'Grupo Tributacao' from gw_nota_produto p where p.excluido=0 and p.idloja=@p0 and p.numero_controle=@p1 order by p.id",
                                           Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Notes of the store started on the emission screen and not emitted yet.
    ''' </summary>
    Public Function CarregaNfePendente() As DataTable
        Try
            Return ConsultaMysqlParametros("select i.numero_controle as 'Nº Ctrl',i.numero_nota as 'Nº NF-e',i.numero_serie as 'Nº Série',d.nome_fantasia as 'Fantasia',d.razao_social as 'Razão Social'," &
                                           "i.data_emissao as 'Data Emissão',i.datahora as 'Data Lançamento',i.nome_operador as 'Operador',ifnull(t.vNF,0) as 'Valor' from gw_nota_identificacao i " &
                                           "left join gw_nota_destinatario d on d.excluido=0 and d.idloja=i.idloja and d.numero_controle=i.numero_controle " &
                                           "left join gw_nota_totais t on t.excluido=0 and t.idloja=i.idloja and t.numero_controle=i.numero_controle " &
                                           "where i.excluido=0 and i.idloja=@p0 and ifnull(i.chnfe,'')='' order by i.numero_controle", Indentificacao.IdLojaCadastro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Emitted notes of the store, by emission date (porData) or by the criterion under the search
    ''' option, with their cancellation when there is one.
    ''' </summary>
    Public Function ConsultaNotaFiscal(ByVal porData As Boolean, ByVal opcao As String, ByVal criterio As String, ByVal dataInicial As Date, ByVal dataFinal As Date) As DataTable
        Try
            Dim filtro As String
            If porData Then
                filtro = "i.data_emissao between @p1 and @p2"
            Else
                Select Case opcao
                    Case "Nº NFe" : filtro = "i.numero_nota=@p3"
                    Case "Chave NFe" : filtro = "i.chnfe=@p3"
                    Case "Fantasia" : filtro = "d.nome_fantasia like concat('%',@p3,'%')"
                    Case "Razão" : filtro = "d.razao_social like concat('%',@p3,'%')"
                    Case "Cnpj" : filtro = "d.cnpj_cpf=@p3"
                    Case "Ie" : filtro = "d.inscricao_estadual=@p3"
                    Case "Nº Orçamento" : filtro = "i.numero_orcamento=@p3"
                    Case "Código Produto" : filtro = "exists (select id from gw_nota_produto p where p.excluido=0 and p.idloja=i.idloja and p.numero_controle=i.numero_controle and p.codigo_produto=@p3)"
                    Case "Descrição do Produto" : filtro = "exists (select id from gw_nota_produto p where p.excluido=0 and p.idloja=i.idloja and p.numero_controle=i.numero_controle and p.descricao like concat('%',@p3,'%'))"
                    Case "Obs.Produto" : filtro = "exists (select id from gw_nota_produto p where p.excluido=0 and p.idloja=i.idloja and p.numero_controle=i.numero_controle and p.infadprod like concat('%',@p3,'%'))"
                    Case Else : Throw New Exception("Opção de procura inválida,operação cancelada!")
                End Select
            End If
            Return ConsultaMysqlParametros("select '0' as 'Check',i.numero_nota as 'Nº NFe',i.numero_serie as 'Nº Série',i.chnfe as 'Nº Chave',i.numero_controle as 'Nº Ctrl',i.numero_orcamento as 'Nº Orçamento'," &
                                           "i.data_emissao as 'Data Emissão',d.nome_fantasia as 'Fantasia',d.razao_social as 'Razão',d.cnpj_cpf as 'Cnpj',d.inscricao_estadual as 'Ie',ifnull(t.vNF,0) as 'Valor'," &
                                           "i.datahora as 'Data Lançamento',i.nome_operador as 'Operador',i.nprot as 'Nº Protocolo',i.xmotivo as 'Msg Sefaz',if(e.id is null,'NÃO','SIM') as 'Excluída'," &
                                           "e.datahora_registro as 'Data Exclusão',e.nome_operador as 'Operador Exclusão',e.msg_operador as 'Motivo',if(e.id is null,0,ifnull(t.vNF,0)) as 'Total Excluido'," &
                                           "if(e.id is null,ifnull(t.vNF,0),0) as 'Líquido' from gw_nota_identificacao i " &
                                           "left join gw_nota_destinatario d on d.excluido=0 and d.idloja=i.idloja and d.numero_controle=i.numero_controle " &
                                           "left join gw_nota_totais t on t.excluido=0 and t.idloja=i.idloja and t.numero_controle=i.numero_controle " &
                                           "left join gw_nota_evento e on e.idloja=i.idloja and e.numero_controle=i.numero_controle and e.tipo_evento='110111' " &
                                           "where i.excluido=0 and i.idloja=@p0 and ifnull(i.chnfe,'')<>'' and " & filtro & " order by i.numero_nota",
                                           Indentificacao.IdLojaCadastro, dataInicial.Date, dataFinal.Date, If(criterio, ""))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The events (correction letters, cancellation) of the note in Indentificacao.
    ''' </summary>
    Public Function CarregaEventosNFe() As DataTable
        Try
            Return ConsultaMysqlParametros("select datahora_registro as 'Data Operação',numero_evento as 'Nº Evento',numero_controle as 'Nº Ctrl',nome_operador as 'Operador',numero_protocolo as 'Nº Protocolo'," &
                                           "evento as 'Evento',msg_sefaz as 'Msg Sefaz',msg_operador as 'Ocorrência Operador',id from gw_nota_evento where idloja=@p0 and numero_controle=@p1 order by id",
                                           Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The instalments of the note in Indentificacao, each due or overdue.
    ''' </summary>
    Public Function CarregaDuplicatas() As DataTable
        Try
            Return ConsultaMysqlParametros("select numero_duplicata as 'Nº Duplicata',data_vencimento as 'Vencimento',valor_duplicata as 'Valor',id as 'Nº Conta',if(data_vencimento<curdate(),'VENCIDA','A VENCER') as 'Status' " &
                                           "from gw_nota_faturamento where excluido=0 and idloja=@p0 and numero_controle=@p1 order by data_vencimento", Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The quote lines of the quotes in NumeroOrcamento, for the items of a new note.
    ''' </summary>
    Public Function ObterDadosOrcamento() As DataTable
        Try
            Dim numeros As String() = Split(NumeroOrcamento, "|")
            Dim valores As New List(Of Object) From {IdLojaCadastro}
            Dim lista As New List(Of String)
            For Each numero As String In numeros
                valores.Add(numero)
                lista.Add("@p" & valores.Count - 1)
            Next
            Dim tb As DataTable = ConsultaMysqlParametros("select codigo_cliente,codigo_produto,valor_unitario,qtd,acrescimo,desconto,valor_ipi,numero_serie from gw_orcamento where excluido=0 and idloja=@p0 and numero_orcamento in (" & String.Join(",", lista) & ") order by numero_orcamento,id", valores.ToArray)
            If tb.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os produtos do orçamento,operação cancelada!")
            Return tb
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Voided number ranges of the store.
    ''' </summary>
    Public Function CarregaListaInutilizacao() As DataTable
        Try
            Return ConsultaMysqlParametros("select datahora as 'Data',nome_operador as 'Operador',ambiente as 'Ambiente',numero_serie as 'Nº Série',numero_inicial as 'Nº Inicial',numero_final as 'Nº Final'," &
                                           "numero_protocolo as 'Nº Protocolo',msg_sefaz as 'Msg Sefaz',justificativa as 'Justificativa' from gw_nota_inutilizacao where idloja=@p0 order by id desc", Indentificacao.IdLojaCadastro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks the fiscal manager to emit the note in Indentificacao with the items already saved.
    ''' </summary>
    Public Sub GerarNFe()
        Try
            Produto.IdLojaCadastro = Indentificacao.IdLojaCadastro
            Produto.NumeroControle = Indentificacao.NumeroControle
            Produto.FinalizaProduto()
            Dim retorno As String = SolicitaGerenciador("EMISSAO NFE", Indentificacao.NumeroControle)
            If retorno <> "OK" Then Throw New Exception(retorno)
            ConsultaMysqlParametros("update gw_nota_identificacao set finalizado=1,gerada=1 where excluido=0 and idloja=@p0 and numero_controle=@p1", Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the fiscal manager to cancel the note in Indentificacao, or to send a correction letter,
    ''' and keeps the operator's text and name on the event it recorded.
    ''' </summary>
    Public Sub RegistraEvento(ByVal setor As NFeEvento, ByVal textoOperador As String)
        Try
            Dim retorno As String = SolicitaGerenciador(If(setor = NFeEvento.CARTA_CORRECAO, "CARTA CORRECAO NFE", "CANCELAMENTO NFE"), Indentificacao.NumeroControle, textoOperador)
            If retorno <> "OK" Then Throw New Exception(retorno)
            ConsultaMysqlParametros("update gw_nota_evento set msg_operador=@p2,codigo_operador=@p3,nome_operador=@p4 where idloja=@p0 and numero_controle=@p1 order by id desc limit 1",
                                    Indentificacao.IdLojaCadastro, Indentificacao.NumeroControle, textoOperador, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the fiscal manager to void the numbers InutilitacaoInicio to InutilizacaoFinal of the
    ''' series, and keeps the reason on the range it recorded.
    ''' </summary>
    Public Sub InutilizacaoNFe()
        Try
            Dim retorno As String = SolicitaGerenciador("INUTILIZACAO NFE", InutilitacaoInicio, InutilizacaoFinal, InutilizacaoSerie, InutilizacaoMotivo, CnpjEmpresa)
            If retorno <> "OK" Then Throw New Exception(retorno)
            ConsultaMysqlParametros("update gw_nota_inutilizacao set justificativa=@p4 where idloja=@p0 and numero_serie=@p1 and numero_inicial=@p2 and numero_final=@p3 order by id desc limit 1",
                                    Indentificacao.IdLojaCadastro, InutilizacaoSerie, InutilitacaoInicio, InutilizacaoFinal, InutilizacaoMotivo)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the DANFE and XML of each note in SequenciaNumeroControle into a zip in TempImg, named in
    ''' NomeArquivoZip. Notes whose files the server does not have are listed in Ocorrencia.
    ''' </summary>
    Public Sub EnviarDanfeXml()
        Try
            Dim pasta As String = Application.StartupPath & "\Tempimg\NFe" & Format(Date.Now, "yyyyMMddHHmmss")
            BaixaDanfeXml(pasta)
            NomeArquivoZip = pasta & ".zip"
            Using zip As New Ionic.Zip.ZipFile
                zip.AddDirectory(pasta)
                zip.Save(NomeArquivoZip)
            End Using
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the DANFE and XML of each note in SequenciaNumeroControle into the folder in NomeArquivoZip.
    ''' </summary>
    Public Sub ExportarDanfeXml()
        Try
            BaixaDanfeXml(NomeArquivoZip)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the files of one emitted note (Indentificacao loaded) into the folder; False when
    ''' the server lacks one of them.
    ''' </summary>
    Public Function BaixaArquivosNota(ByVal pasta As String) As Boolean
        Directory.CreateDirectory(pasta)
        Dim utilitarios As New cls_utilitarios
        Dim endereco As String = "http://" & ServidorBancoGw & ":" & PortaWamp & "/" & Indentificacao.caminhoProvedor & "/" & Indentificacao.ChaveNfe
        Return utilitarios.DownloadArquivo(endereco & "-nfe.xml", pasta & "\" & Indentificacao.ChaveNfe & "-nfe.xml") And
               utilitarios.DownloadArquivo(endereco & ".pdf", pasta & "\" & Indentificacao.ChaveNfe & ".pdf")
    End Function

    Private Sub BaixaDanfeXml(ByVal pasta As String)
        Ocorrencia = ""
        Dim controles As String() = Split(Indentificacao.SequenciaNumeroControle, "|")
        For i As Integer = 0 To controles.Length - 1
            If Not IsNothing(UtilitarioBarra) Then UtilitarioBarra.BarraProgressoEditaValor(controles.Length, i + 1, "Nota " & i + 1 & " de " & controles.Length)
            Indentificacao.NumeroControle = CDbl(controles(i))
            Indentificacao.CarregaDadosIndentificacao()
            If Not BaixaArquivosNota(pasta) Then
                Ocorrencia &= "Nº NFe " & Indentificacao.NumeroNotaFiscal & ": arquivos não encontrados no servidor" & vbNewLine
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes one request for the fiscal manager (the keys of its request file: NUMERO PEDIDO, NOME
    ''' OPERADOR, SETOR VENDA, SESSAO, NOVO CODIGO; CODIGO OPERADOR carries the store) and waits for
    ''' its answer, "OK" or the reason of the refusal.
    ''' </summary>
    Private Function SolicitaGerenciador(ByVal solicitacao As String, ByVal pedido As String, Optional ByVal nome As String = "", Optional ByVal setor As String = "",
                                         Optional ByVal sessao As String = "", Optional ByVal novoCodigo As String = "") As String
        Dim pagina As String = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/"
        Dim web As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
        web.DownloadString(pagina & "resposta.php?numero_caixa=" & NumeroCaixa)
        web.DownloadString(pagina & "requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=" & Uri.EscapeDataString(solicitacao) & "&numero_pedido=" & Uri.EscapeDataString(pedido) &
                           "&codigo_operador=" & Indentificacao.IdLojaCadastro & "&nome_operador=" & Uri.EscapeDataString(nome) & "&setor_venda=" & Uri.EscapeDataString(setor) &
                           "&sessao=" & Uri.EscapeDataString(sessao) & "&novo_codigo=" & Uri.EscapeDataString(If(novoCodigo, "")))
        Dim limite As Date = Date.Now.AddSeconds(TempoLimiteGerenciador)
        Do While Date.Now < limite
            Threading.Thread.Sleep(500)
            My.Application.DoEvents()
            Dim caixa As XElement = XDocument.Parse(web.DownloadString(pagina & "resposta.php?numero_caixa=" & NumeroCaixa)).Root.Element("numero_caixa" & NumeroCaixa)
            If Not IsNothing(caixa) AndAlso caixa.Element("msg") IsNot Nothing AndAlso caixa.Element("msg").Value <> "" Then Return caixa.Element("msg").Value
        Loop
        Throw New Exception("O gerenciador fiscal não respondeu no tempo limite,operação cancelada!")
    End Function

End Class
