Imports System.Data
Imports System.Data.OleDb
Imports System.Convert
Imports Newtonsoft.Json
Imports System.Math


Partial Public Class cls_entrada_nota
    Public Function GravaItemNota(Optional entradaPorAquivoXml As Boolean = False) As Boolean
        Try

            If IsNumeric(Emitente.CodigoFornecedor) = True Then
                Fornecedor.IdLojaCadastro = _idLojaCadastro
                Fornecedor.CodigoFornecedor = Emitente.CodigoFornecedor
                Fornecedor.CarregaInformacoesFornecedores()
            Else
                Return False
            End If

            Dim tbl As DataTable = New DataTable
            If IsNumeric(_numeroControleNfe) = False Then
                ConsultaMysqlParametros("insert into gw_compras_entrada (numero_caixa,idloja,codigo_operador,nome_operador,datahora_operacao,data_base,nfe_numero,cnpj,codigo_fornecedor,nome_fornecedor) values ('" & NumeroCaixa & "','" & _idLojaCadastro & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "',@p0,'" & Emitente.CNPJ & "','" & Emitente.CodigoFornecedor & "',@p1)", If(IdentificacaoNFe.nNF, ""), If(Emitente.xFant, ""))

                tbl = ConsultaMysqlParametros("select id from gw_compras_entrada where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_caixa='" & NumeroCaixa & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "' and nfe_numero=@p0 and codigo_fornecedor='" & Emitente.CodigoFornecedor & "' order by id desc limit 0,1", If(IdentificacaoNFe.nNF, ""))
                If tbl.Rows.Count > 0 Then
                    _numeroControleNfe = tbl.Rows(0)("id")
                Else
                    Throw New Exception("Id de entrada da nota não foi encontrada,operação cancelada!")
                End If

            End If

            If IsNumeric(ProdutoNfe.vDesc) = False Then
                ProdutoNfe.vDesc = "0"
            End If

            If IsNumeric(ProdutoNfe.vFrete) = False Then
                ProdutoNfe.vFrete = "0"
            End If

            If IsNumeric(ProdutoNfe.vOutro) = False Then
                ProdutoNfe.vOutro = "0"
            End If

            If IsNumeric(ProdutoNfe.vProd) = False Then
                ProdutoNfe.vProd = "0"
            End If

            If IsNumeric(ProdutoNfe.vSeg) = False Then
                ProdutoNfe.vSeg = "0"
            End If

            If IsNumeric(ProdutoNfe.vUnCom) = False Then
                ProdutoNfe.vUnCom = "0"
            End If

            If IsNumeric(ProdutoNfe.vUnTrib) = False Then
                ProdutoNfe.vUnTrib = "0"
            End If

            If IsNumeric(ProdutoNfe.CFOP) = False Then
                ProdutoNfe.CFOP = "0"
            End If

            If IsNumeric(ProdutoNfe.qCom) = False Then
                ProdutoNfe.qCom = "0"
            End If

            If IsNumeric(ProdutoNfe.qTrib) = False Then
                ProdutoNfe.qTrib = "0"
            End If

            If IsNumeric(ProdutoNfe.indTot) = False Then
                ProdutoNfe.indTot = "0"
            End If

            If IsNumeric(ProdutoNfe.indTot) = False Then
                ProdutoNfe.indTot = "0"
            End If

            If IsNumeric(IdentificacaoNFe.cUF) = False Then
                IdentificacaoNFe.cUF = "0"
            End If

            If IsNumeric(IdentificacaoNFe.cNF) = False Then
                IdentificacaoNFe.cNF = "0"
            End If

            If IsNumeric(IdentificacaoNFe.indPag) = False Then
                IdentificacaoNFe.indPag = "0"
            End If

            If IsDate(IdentificacaoNFe.dhSaiEnt) = False Then
                IdentificacaoNFe.dhSaiEnt = ObterDataAtualPadraoMysql()
            End If

            If IsNumeric(IdentificacaoNFe.tpNF) = False Then
                IdentificacaoNFe.tpNF = "0"
            End If

            If IsNumeric(IdentificacaoNFe.cMunFG) = False Then
                IdentificacaoNFe.cMunFG = "0"
            End If

            If IsNumeric(IdentificacaoNFe.tpImp) = False Then
                IdentificacaoNFe.tpImp = "0"
            End If

            If IsNumeric(IdentificacaoNFe.tpEmis) = False Then
                IdentificacaoNFe.tpEmis = "0"
            End If

            If IsNumeric(IdentificacaoNFe.cDV) = False Then
                IdentificacaoNFe.cDV = "0"
            End If

            If IsNumeric(IdentificacaoNFe.tpAmb) = False Then
                IdentificacaoNFe.tpAmb = "0"
            End If

            If IsNumeric(IdentificacaoNFe.finNFe) = False Then
                IdentificacaoNFe.finNFe = "0"
            End If

            If IsNumeric(IdentificacaoNFe.procEmi) = False Then
                IdentificacaoNFe.procEmi = "0"
            End If

            If IsDate(IdentificacaoNFe.dhCont) = False Then
                IdentificacaoNFe.dhCont = ObterDataHoraPadraoMysql()
            End If

            If IsNumeric(TotalNfe.vBC) = False Then
                TotalNfe.vBC = "0"
            End If

            If IsNumeric(TotalNfe.vICMS) = False Then
                TotalNfe.vICMS = "0"
            End If

            If IsNumeric(TotalNfe.vBCST) = False Then
                TotalNfe.vBCST = "0"
            End If

            If IsNumeric(TotalNfe.vST) = False Then
                TotalNfe.vST = "0"
            End If

            If IsNumeric(TotalNfe.vProd) = False Then
                TotalNfe.vProd = "0"
            End If

            If IsNumeric(TotalNfe.vFrete) = False Then
                TotalNfe.vFrete = "0"
            End If

            If IsNumeric(TotalNfe.vSeg) = False Then
                TotalNfe.vSeg = "0"
            End If

            If IsNumeric(TotalNfe.vDesc) = False Then
                TotalNfe.vDesc = "0"
            End If

            If IsNumeric(TotalNfe.vII) = False Then
                TotalNfe.vII = "0"
            End If

            If IsNumeric(TotalNfe.vIPI) = False Then
                TotalNfe.vIPI = "0"
            End If

            If IsNumeric(TotalNfe.vPIS) = False Then
                TotalNfe.vPIS = "0"
            End If

            If IsNumeric(TotalNfe.vCOFINS) = False Then
                TotalNfe.vCOFINS = "0"
            End If

            If IsNumeric(TotalNfe.vOutro) = False Then
                TotalNfe.vOutro = "0"
            End If

            If IsNumeric(TotalNfe.vNF) = False Then
                TotalNfe.vNF = "0"
            End If

            If IsNumeric(TotalNfeIss.vServ) = False Then
                TotalNfeIss.vServ = "0"
            End If

            If IsNumeric(TotalNfeIss.vBC) = False Then
                TotalNfeIss.vBC = "0"
            End If

            If IsNumeric(TotalNfeIss.vISS) = False Then
                TotalNfeIss.vISS = "0"
            End If

            If IsNumeric(TotalNfeIss.vPIS) = False Then
                TotalNfeIss.vPIS = "0"
            End If

            If IsNumeric(TotalNfeIss.vCOFINS) = False Then
                TotalNfeIss.vCOFINS = "0"
            End If

            If IsNumeric(RetencaoImposto.vRetPIS) = False Then
                RetencaoImposto.vRetPIS = "0"
            End If

            If IsNumeric(RetencaoImposto.vRetCOFINS) = False Then
                RetencaoImposto.vRetCOFINS = "0"
            End If

            If IsNumeric(RetencaoImposto.vRetCSLL) = False Then
                RetencaoImposto.vRetCSLL = "0"
            End If

            If IsNumeric(RetencaoImposto.vBCIRRF) = False Then
                RetencaoImposto.vBCIRRF = "0"
            End If

            If IsNumeric(RetencaoImposto.vIRRF) = False Then
                RetencaoImposto.vIRRF = "0"
            End If

            If IsNumeric(RetencaoImposto.vBCRetPrev) = False Then
                RetencaoImposto.vBCRetPrev = "0"
            End If

            If IsNumeric(RetencaoImposto.vRetPrev) = False Then
                RetencaoImposto.vRetPrev = "0"
            End If


            If IsNumeric(Faturamento.vOrig) = False Then
                Faturamento.vOrig = "0"
            End If

            If IsNumeric(Faturamento.vDesc) = False Then
                Faturamento.vDesc = "0"
            End If

            If IsNumeric(Faturamento.vLiq) = False Then
                Faturamento.vLiq = "0"
            End If

            If IsNumeric(TotalNfe.vProd) = False Then
                TotalNfe.vProd = "0"
            End If

            If IsNumeric(_descontoManual) = False Then
                _descontoManual = "0"
            End If

            If IsNumeric(_acrescimoManual) = False Then
                _acrescimoManual = "0"
            End If

            If IsNumeric(_bonificada) = False Then
                _bonificada = "0"
            End If

            If IsNumeric(TotalNfe.vTotTrib) = False Then
                TotalNfe.vTotTrib = "0"
            End If

            If IsNumeric(_numeroPedidoCompra) = False Then
                _numeroPedidoCompra = "0"
            End If

            If IsNumeric(ProdutoNfe.CodigoProdutoInterno) = False Then
                ProdutoNfe.CodigoProdutoInterno = "0"
            End If

            ConsultaMysqlParametros("update gw_compras_entrada set datahora_operacao='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "',nfe_numero=@p0,cnpj='" & Emitente.CNPJ & "',codigo_fornecedor='" & Emitente.CodigoFornecedor & "',nome_fornecedor=@p1,plano1=@p2,plano2=@p3,plano3=@p4,plano4=@p5,cUF='" & IdentificacaoNFe.cUF & "',cNF='" & IdentificacaoNFe.cNF & "',natOp=@p6,indPag='" & IdentificacaoNFe.indPag & "',modulo='" & IdentificacaoNFe.modulo & "',serie='" & IdentificacaoNFe.serie & "',nNF=@p0,dEmi='" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "',dSaiEnt='" & FormataDataMysql(IdentificacaoNFe.dhSaiEnt) & "',tpNF='" & IdentificacaoNFe.tpNF & "',cMunFG='" & IdentificacaoNFe.cMunFG & "',tpImp='" & IdentificacaoNFe.tpImp & "',tpEmis='" & IdentificacaoNFe.tpEmis & "',cDV='" & IdentificacaoNFe.cDV & "',tpAmb='" & IdentificacaoNFe.tpAmb & "',finNFe='" & IdentificacaoNFe.finNFe & "',procEmi='" & IdentificacaoNFe.procEmi & "',verProc=@p7,dhCont='" & FormataDataMysql(IdentificacaoNFe.dhCont) & "',xJust=@p8,ICMSTot_vBC='" & FormataMoedaMysql(TotalNfe.vBC) & "',ICMSTot_vICMS='" & FormataMoedaMysql(TotalNfe.vICMS) & "',ICMSTot_vBCST='" & FormataMoedaMysql(TotalNfe.vBCST) & "',ICMSTot_vST='" & FormataMoedaMysql(TotalNfe.vST) & "',ICMSTot_vProd='" & FormataMoedaMysql(TotalNfe.vProd) & "',ICMSTot_vFrete='" & FormataMoedaMysql(TotalNfe.vFrete) & "',ICMSTot_vSeg='" & FormataMoedaMysql(TotalNfe.vSeg) & "',ICMSTot_vDesc='" & FormataMoedaMysql(TotalNfe.vDesc) & "',ICMSTot_vII='" & FormataMoedaMysql(TotalNfe.vII) & "',ICMSTot_vIPI='" & FormataMoedaMysql(TotalNfe.vIPI) & "',ICMSTot_vPIS='" & FormataMoedaMysql(TotalNfe.vPIS) & "',ICMSTot_vCOFINS='" & FormataMoedaMysql(TotalNfe.vCOFINS) & "',ICMSTot_vOutro='" & FormataMoedaMysql(TotalNfe.vOutro) & "',ICMSTot_vNF='" & FormataMoedaMysql(TotalNfe.vNF) & "',ISSQNTOT_vServ='" & FormataMoedaMysql(TotalNfeIss.vServ) & "',ISSQNTOT_vBC='" & FormataMoedaMysql(TotalNfeIss.vBC) & "',ISSQNTOT_vISS='" & FormataMoedaMysql(TotalNfeIss.vISS) & "',ISSQNTOT_vPIS='" & FormataMoedaMysql(TotalNfeIss.vPIS) & "',ISSQNTOT_vCOFINS='" & FormataMoedaMysql(TotalNfeIss.vCOFINS) & "',retTrib_vRetPIS='" & FormataMoedaMysql(RetencaoImposto.vRetPIS) & "',retTrib_vRetCOFINS='" & FormataMoedaMysql(RetencaoImposto.vRetCOFINS) & "',retTrib_vRetCSLL='" & FormataMoedaMysql(RetencaoImposto.vRetCSLL) & "',retTrib_vBCIRRF='" & FormataMoedaMysql(RetencaoImposto.vBCIRRF) & "',retTrib_vIRRF='" & FormataMoedaMysql(RetencaoImposto.vIRRF) & "',retTrib_vBCRetPrev='" & FormataMoedaMysql(RetencaoImposto.vBCRetPrev) & "',retTrib_vRetPrev='" & FormataMoedaMysql(RetencaoImposto.vRetPrev) & "',FAT_nFat=@p9,FAT_vOrig='" & FormataMoedaMysql(Faturamento.vOrig) & "',FAT_vDesc='" & FormataMoedaMysql(Faturamento.vDesc) & "',FAT_vLiq='" & FormataMoedaMysql(Faturamento.vLiq) & "',total_nfe='" & FormataMoedaMysql(TotalNfe.vNF) & "',tipo_entrada='" & _tipoEntrada & "',desconto_manual='" & FormataMoedaMysql(_descontoManual) & "',acrescimo_manual='" & FormataMoedaMysql(_acrescimoManual) & "',bonificada='" & _bonificada & "',razao_social=@p10,chave_nfe='" & IdentificacaoNFe.IdChaveNfe & "',numero_pedido='" & _numeroPedidoCompra & "',ICMSTot_vTotTrib='" & FormataMoedaMysql(TotalNfe.vTotTrib) & "',dhEmi='" & IdentificacaoNFe.dhEmi & "',dhSaiEnt='" & IdentificacaoNFe.dhSaiEnt & "',idDest='" & IdentificacaoNFe.idDest & "',indFinal='" & IdentificacaoNFe.indFinal & "',indPres='" & IdentificacaoNFe.indPres & "',ICMSTot_vICMSDeson='" & TotalNfe.vICMSDeson & "',ISSQNTOT_dCompet='" & TotalNfeIss.dCompet & "',ISSQNTOT_vDeducao='" & TotalNfeIss.vDeducao & "',ISSQNTOT_vOutro='" & TotalNfeIss.vOutro & "',ISSQNTOT_vDescIncond='" & TotalNfeIss.vDescIncond & "',ISSQNTOT_vDescCond='" & TotalNfeIss.vDescIncond & "',ISSQNTOT_vISSRet='" & TotalNfeIss.vISSRet & "',ISSQNTOT_cRegTrib='" & TotalNfeIss.cRegTrib & "' where id='" & _numeroControleNfe & "'", If(IdentificacaoNFe.nNF, ""), If(Fornecedor.Nome, ""), If(Emitente.Plano1, ""), If(Emitente.Plano2, ""), If(Emitente.Plano3, ""), If(Emitente.Plano4, ""), If(IdentificacaoNFe.natOp, ""), If(IdentificacaoNFe.verProc, ""), If(IdentificacaoNFe.xJust, ""), If(Faturamento.nFat, ""), If(Fornecedor.RazaoSocial, ""))

            If IsNumeric(_idProdutoLancamentoNfe) = True Then
                tbl = RealizaConecaoMysqlDataTable("select id from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and id='" & _idProdutoLancamentoNfe & "'")
            ElseIf _entradaXml = True Then
                If entradaPorAquivoXml = False Then
                    tbl = ConsultaMysqlParametros("select id from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and identradanfe='" & _numeroControleNfe & "' and cProd=@p0", If(ProdutoNfe.cProd, ""))
                Else
                    tbl.Rows.Clear()
                End If
            Else
                tbl = RealizaConecaoMysqlDataTable("select id from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and identradanfe='" & _numeroControleNfe & "' and codigo_produto='" & ProdutoNfe.CodigoProdutoInterno & "'")
            End If

            If tbl.Rows.Count > 0 Then
                _idProdutoLancamento = tbl.Rows(0)("id")
            Else

                ConsultaMysqlParametros("insert into gw_compras_produto (idloja,identradanfe,codigo_produto,numero_caixa,codigo_operador,nome_operador,cProd) values ('" & _idLojaCadastro & "','" & _numeroControleNfe & "','" & ProdutoNfe.CodigoProdutoInterno & "','" & NumeroCaixa & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "',@p0)", If(ProdutoNfe.cProd, ""))

                If EntradaXml = True Then
                    tbl = ConsultaMysqlParametros("select id from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and identradanfe='" & _numeroControleNfe & "' and cprod=@p0 order by id desc limit 0,1", If(ProdutoNfe.cProd, ""))
                Else
                    tbl = RealizaConecaoMysqlDataTable("select id from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and identradanfe='" & _numeroControleNfe & "' and codigo_produto='" & ProdutoNfe.CodigoProdutoInterno & "'")
                End If

                If tbl.Rows.Count > 0 Then
                    _idProdutoLancamento = tbl.Rows(0)("id")
                Else


                    Throw New Exception("Id do produto não foi encontrado,operação cancelada!")
                End If

            End If

            ProdutoNfe.xProd = RemoveAcentos(ProdutoNfe.xProd)

            ConsultaMysqlParametros("update gw_compras_produto set datahora_operacao='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "',nfe_numero=@p0,codigo_fornecedor='" & Emitente.CodigoFornecedor & "',fantasia=@p1,CNPJ=@p2,nItem='" & "0" & "',grupo=@p3,subgrupo1=@p4,plano1=@p5,plano2=@p6,plano3=@p7,plano4=@p8,cProd=@p9,cEAN=@p10,xProd=@p11,NCM=@p12,EXTIPI=@p13,CFOP='" & ProdutoNfe.CFOP & "',uCom=@p14,qCom='" & FormataMoedaMysql4CasasDecimais(ProdutoNfe.qCom) & "',vUnCom='" & FormataMoedaMysql4CasasDecimais(ProdutoNfe.vUnCom) & "',vProd='" & FormataMoedaMysql4CasasDecimais(ProdutoNfe.vProd) & "',cEANTrib=@p15,uTrib=@p16,qTrib='" & FormataMoedaMysql4CasasDecimais(ProdutoNfe.qTrib) & "',vUnTrib='" & FormataMoedaMysql(ProdutoNfe.vUnTrib) & "',vFrete='" & FormataMoedaMysql(ProdutoNfe.vFrete) & "',vSeg='" & FormataMoedaMysql(ProdutoNfe.vSeg) & "',vDesc='" & FormataMoedaMysql(ProdutoNfe.vDesc) & "',vOutro='" & FormataMoedaMysql(ProdutoNfe.vOutro) & "',indTot='" & ProdutoNfe.indTot & "',infAdProd=@p17,prod_estoque='" & ProdutoNfe.Estoque & "',prod_fator='" & FormataMoedaMysql(ProdutoNfe.FatorProduto) & "',codigo_produto='" & ProdutoNfe.CodigoProdutoInterno & "',identradanfe='" & _numeroControleNfe & "',bonificada='" & _bonificada & "',unidade_venda=@p18,subtotal='" & FormataMoedaMysql(ProdutoNfe.SubTotal) & "',valor_st='" & FormataMoedaMysql(ProdutoNfe.ValorST) & "',valor_ipi='" & FormataMoedaMysql(ProdutoNfe.ValorIPI) & "' where id='" & _idProdutoLancamento & "'", If(IdentificacaoNFe.nNF, ""), If(Fornecedor.Nome, ""), If(Fornecedor.CnpjCpf, ""), If(ProdutoNfe.Grupo, ""), If(ProdutoNfe.SubGrupo, ""), If(ProdutoNfe.Plano1, ""), If(ProdutoNfe.Plano2, ""), If(ProdutoNfe.Plano3, ""), If(ProdutoNfe.Plano4, ""), If(ProdutoNfe.cProd, ""), If(ProdutoNfe.cEAN, ""), If(ProdutoNfe.xProd, ""), If(ProdutoNfe.NCM, ""), If(ProdutoNfe.EXTIPI, ""), If(ProdutoNfe.uCom, ""), If(ProdutoNfe.cEANTrib, ""), If(ProdutoNfe.uTrib, ""), If(ProdutoNfe.infAdProd, ""), If(ProdutoNfe.UnidadeVenda, ""))

            ConsultaMysqlParametros("update gw_compras_produto set data_base='" & FormataDataMysql(IdentificacaoNFe.DataEmissao) & "' where idloja='" & _idLojaCadastro & "' and nfe_numero=@p0 and codigo_fornecedor='" & Emitente.CodigoFornecedor & "' and identradanfe='" & _numeroControleNfe & "'", If(IdentificacaoNFe.nNF, ""))

            If _entradaXml = False Then
                tbl = RealizaConecaoMysqlDataTable("select sum(vProd) as vProd from gw_compras_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and identradanfe='" & _numeroControleNfe & "'")
                If tbl.Rows.Count > 0 Then
                    If IsDBNull(tbl.Rows(0)("vProd")) = False Then
                        RealizaConecaoMysqlDataTable("update gw_compras_entrada set ICMSTot_vProd='" & FormataMoedaMysql(tbl.Rows(0)("vProd")) & "',ICMSTot_vNF='" & FormataMoedaMysql(tbl.Rows(0)("vProd")) & "',total_nfe='" & FormataMoedaMysql(tbl.Rows(0)("vProd")) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and id='" & _numeroControleNfe & "'")
                    End If
                End If
            End If


            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function


End Class
