' Imports an NF-e XML file as an automatic stock entry. LerArquivoXml first runs the section
' readers, which fill the shared Emitente, Destinatario, listaProdutoNfe and listaFaturamento
' state. It then checks that the recipient is the company, finds or registers the issuer as a
' supplier, and rejects notes already entered. Next it writes each item through the reused
' ProdutoNfe object and each installment through the reused Faturamento object.
' LerXmlImpostoProduto reads the ICMSTot totals through a DataSet and BindingSource.
' VerificaSeJaFoiDadoEntradaNfe queries gw_compras_entrada and throws when a finalized entry
' already exists.
Imports System.Xml
Imports GwDllEstoque
Imports MySql.Data.MySqlClient

Partial Public Class cls_entrada_nota
    ''' <summary>
    ''' Returns _numeroControleNfe as it stands after the item and invoice writes. Every failure,
    ''' including a False from a reader or writer, surfaces as an Exception carrying only a message.
    ''' </summary>
    Public Function LerArquivoXml(ByVal CaminhoArquivoXml As String, ByVal ultilitarioBarraProgresso As cls_utilitarios) As String

        Try
            ' The progress helper is optional: a Nothing argument keeps whatever Ultilitario
            ' already holds, and every progress call below checks for Nothing first.
            If Not IsNothing(ultilitarioBarraProgresso) Then
                Ultilitario = ultilitarioBarraProgresso
            End If
            ' The readers must run in this order and before everything below, because the later
            ' steps read the Emitente, Destinatario, product and invoice data they load; a False
            ' from any of them aborts with a message naming that section.
            If Not LerXmlIdentificacao(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados da identificação do xml,operação cancelada!")
            End If
            If Not LerXmlEmitente(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados do emitente do xml,operação cancelada!")
            End If
            If Not LerXmlDestinatario(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados do destinatario do xml,operação cancelada!")
            End If
            If Not LerXmlProduto(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados dos produtos do xml,operação cancelada!")
            End If
            If Not LerXmlFaturamento(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados do faturamento do xml,operação cancelada!")
            End If
            If Not LerXmlTotais(CaminhoArquivoXml) Then
                Throw New Exception("Erro ao obter os dados dos totais do xml,operação cancelada!")
            End If
            ' Shows a single full step (1 of 1) while the recipient, supplier and duplicate checks
            ' run.
            If Not IsNothing(Ultilitario) Then
                Ultilitario.BarraProgressoEditaValor(1, 1, "Verificando dados da nota fiscal aguarde...")
            End If

            ' Plain string equality, so the recipient CNPJ must match CnpjEmpresa exactly,
            ' formatting included, or the import stops before any database write.
            If Not Destinatario.CNPJ = CnpjEmpresa Then
                Throw New Exception("O destinatário é diferente da empresa!" + vbCrLf + "Destinatário da Nota Fiscal: " + Destinatario.xNome + vbCrLf + "Empresa: " + NomeFantasia + "" + vbCrLf + ",operação cancelada!")
            End If
            ' The supplier lookup is keyed by the issuer CNPJ; a non-numeric result is treated as
            ' "not registered" and leads to a new supplier built from the issuer fields.
            Fornecedor.CnpjCpf = Me.Emitente.CNPJ
            Dim CodigoFornecedor = Fornecedor.ConsultaFornecedorPeloCnpj
            If Not IsNumeric(CodigoFornecedor) Then
                Fornecedor.CodigoFornecedor = ""
                Fornecedor.Bairro = Me.Emitente.xBairro
                Fornecedor.CEP = Me.Emitente.CEP
                Fornecedor.Cidade = Me.Emitente.xMun
                Fornecedor.CnpjCpf = Me.Emitente.CNPJ
                Fornecedor.CodigoMunicipio = Me.Emitente.cMun
                Fornecedor.Complemento = Me.Emitente.xCpl
                ' The XML phone is split by position: for fone "1133334444", DDD gets "11" and
                ' Telefone gets "33334444" (from character 3 onward).
                Fornecedor.DDD = Mid(Me.Emitente.fone, 1, 2)
                Fornecedor.Endereco = Me.Emitente.xLgr
                Fornecedor.Estado = Me.Emitente.UF
                Fornecedor.IdLojaCadastro = _idLojaCadastro
                Fornecedor.InscricaoEstadual = Me.Emitente.IE
                Fornecedor.InscricaoMunicipal = Me.Emitente.IM
                Fornecedor.Numero = Me.Emitente.nro
                Fornecedor.RazaoSocial = Me.Emitente.xNome
                Fornecedor.Telefone = Mid(Me.Emitente.fone, 3, 40)
                Fornecedor.Nome = Me.Emitente.xNome
                ' Fixed as JURIDICA because the supplier is always created from the issuer CNPJ.
                Fornecedor.Tipo = "JURIDICA"

                ' Gravar returns the new supplier code; anything non-numeric means the insert did
                ' not happen.
                CodigoFornecedor = Fornecedor.Gravar
                If Not IsNumeric(CodigoFornecedor) Then
                    Throw New Exception("Não foi possível incluir o emitente,operação cancelada!")
                End If

                Fornecedor.CodigoFornecedor = CodigoFornecedor

                ' Reloading the saved supplier fills Plano1Despesas to Plano4Despesas, which both
                ' branches copy onto Emitente so the items can use the supplier's expense plans.
                Fornecedor.CarregaInformacoesFornecedores()
                Me.Emitente.CodigoFornecedor = CodigoFornecedor
                Me.Emitente.Plano1 = Fornecedor.Plano1Despesas
                Me.Emitente.Plano2 = Fornecedor.Plano2Despesas
                Me.Emitente.Plano3 = Fornecedor.Plano3Despesas
                Me.Emitente.Plano4 = Fornecedor.Plano4Despesas
            Else
                Fornecedor.IdLojaCadastro = _idLojaCadastro
                Fornecedor.CodigoFornecedor = CodigoFornecedor
                Fornecedor.CarregaInformacoesFornecedores()
                Me.Emitente.CodigoFornecedor = CodigoFornecedor
                Me.Emitente.Plano1 = Fornecedor.Plano1Despesas
                Me.Emitente.Plano2 = Fornecedor.Plano2Despesas
                Me.Emitente.Plano3 = Fornecedor.Plano3Despesas
                Me.Emitente.Plano4 = Fornecedor.Plano4Despesas
            End If
            ' Runs after the supplier step, so a supplier created above stays registered even when
            ' this check rejects the note as a duplicate.
            Try
                VerificaSeJaFoiDadoEntradaNfe()
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try

            ' An empty product list aborts before any item or installment is written.
            If listaProdutoNfe.Count = 0 Then
                Throw New Exception("Nenhum produto encontrado na nota fiscal,operação cancelada!")
            End If
            ' These hold values for the current item only and are overwritten on every pass; they
            ' are not running totals.
            Dim ValorTotalProduto As Double = 0
            Dim ValorDesconto As Double = 0
            Dim ValorFrete As Double = 0
            Dim FatorFornecedor As String = ""
            Dim CodigoProduto As String = ""
            For i = 0 To listaProdutoNfe.Count - 1
                If Not IsNothing(Ultilitario) Then
                    Ultilitario.BarraProgressoEditaValor(listaProdutoNfe.Count, i + 1, "Gravando produtos " & i + 1 & " de " & listaProdutoNfe.Count)
                End If
                ' A product is matched by the pair issuer CNPJ plus the supplier's own code
                ' (cProd); a non-numeric result means no link exists.
                ProdutoCadastro.IdLojaCadastro = _idLojaCadastro
                ProdutoCadastro.CnpjFornecedorReferencia = Emitente.CNPJ
                ProdutoCadastro.CodigoReferenciaFornecedor = listaProdutoNfe(i).cProd

                CodigoProduto = ProdutoCadastro.VerificaProdutoVinculadoFornecedor()

                If IsNumeric(CodigoProduto) Then

                    ProdutoCadastro.IdLojaCadastro = IdLojaCadastro
                    ProdutoCadastro.CodigoProduto = CodigoProduto
                    ' A loaded product with an empty description is treated as not found, so it
                    ' falls back to the same defaults as an unlinked product.
                    ProdutoCadastro.CarregaVariaveisProdutoSelecionado(CodigoProduto, "")
                    If Not ProdutoCadastro.DescricaoProduto = "" Then
                        ProdutoNfe.CodigoProdutoInterno = CodigoProduto
                        ProdutoNfe.Grupo = ProdutoCadastro.Grupo

                        ProdutoNfe.SubGrupo = ProdutoCadastro.SubGrupo

                        ProdutoNfe.Plano1 = ProdutoCadastro.DespesaPlano1

                        ProdutoNfe.Plano2 = ProdutoCadastro.DespesaPlano2

                        ProdutoNfe.Plano3 = ProdutoCadastro.DespesaPlano3

                        ProdutoNfe.Plano4 = ProdutoCadastro.DespesaPlano4

                        ProdutoNfe.Estoque = ProdutoCadastro.ChkEstoque
                        ' The supplier factor wins only when it is numeric and greater than zero,
                        ' for example "12" gives factor 12 with the supplier purchase unit, or the
                        ' product purchase unit when that is blank; "0" or a non-numeric value
                        ' falls back to the product's own factor and purchase unit.
                        FatorFornecedor = ProdutoCadastro.ObterFatorFornecedor()
                        'verifica se o fator é numerico se for avalia seu valor
                        If IsNumeric(FatorFornecedor) Then
                            If FatorFornecedor > 0 Then
                                ProdutoNfe.FatorProduto = FatorFornecedor
                                If Not ProdutoCadastro.FornecedorUndCompra = "" Then
                                    ProdutoNfe.uTrib = ProdutoCadastro.FornecedorUndCompra
                                    ProdutoNfe.uCom = ProdutoCadastro.FornecedorUndCompra
                                Else
                                    ProdutoNfe.uTrib = ProdutoCadastro.UnidadeCompra
                                    ProdutoNfe.uCom = ProdutoCadastro.UnidadeCompra
                                End If
                                'se o numero for menor ou igual zero retorna fator de conversao para padrao
                            Else

                                ProdutoNfe.FatorProduto = ProdutoCadastro.FatorProduto
                                ProdutoNfe.uTrib = ProdutoCadastro.UnidadeCompra
                                ProdutoNfe.uCom = ProdutoCadastro.UnidadeCompra
                            End If
                            'se naõ for numerico retorna o fator de conversão para o padrão
                        Else
                            'se não houver fator retorna padrão
                            ProdutoNfe.FatorProduto = ProdutoCadastro.FatorProduto
                            ProdutoNfe.uTrib = ProdutoCadastro.UnidadeCompra
                            ProdutoNfe.uCom = ProdutoCadastro.UnidadeCompra
                        End If

                        ProdutoNfe.UnidadeVenda = ProdutoCadastro.UnidadeVenda

                        ProdutoNfe.xProd = ProdutoCadastro.DescricaoProduto

                    Else
                        ' Defaults for an unlinked product: no internal code, groups and plans
                        ' blank, stock flag "0", factor "1", and units and description taken from
                        ' the XML item.
                        ProdutoNfe.CodigoProdutoInterno = ""
                        ProdutoNfe.Grupo = ""
                        ProdutoNfe.SubGrupo = ""
                        ProdutoNfe.Plano1 = ""
                        ProdutoNfe.Plano2 = ""
                        ProdutoNfe.Plano3 = ""
                        ProdutoNfe.Plano4 = ""
                        ProdutoNfe.Estoque = "0"
                        ProdutoNfe.FatorProduto = "1"
                        ProdutoNfe.UnidadeVenda = listaProdutoNfe(i).uCom
                        ProdutoNfe.uTrib = listaProdutoNfe(i).uCom
                        ProdutoNfe.xProd = listaProdutoNfe(i).xProd
                        ProdutoNfe.uCom = listaProdutoNfe(i).uCom

                    End If
                Else
                    ' Same defaults as the empty-description case above; every ProdutoNfe field is
                    ' set in each branch because the object is reused across items.
                    ProdutoNfe.CodigoProdutoInterno = ""
                    ProdutoNfe.Grupo = ""
                    ProdutoNfe.SubGrupo = ""
                    ProdutoNfe.Plano1 = ""
                    ProdutoNfe.Plano2 = ""
                    ProdutoNfe.Plano3 = ""
                    ProdutoNfe.Plano4 = ""
                    ProdutoNfe.Estoque = "0"

                    ProdutoNfe.FatorProduto = "1"
                    ProdutoNfe.UnidadeVenda = listaProdutoNfe(i).uCom
                    ProdutoNfe.uTrib = listaProdutoNfe(i).uCom
                    ProdutoNfe.xProd = listaProdutoNfe(i).xProd

                    ProdutoNfe.uCom = listaProdutoNfe(i).uCom

                End If

                ' These XML values are copied whether or not the product is linked.
                ProdutoNfe.cEAN = listaProdutoNfe(i).cEAN
                ProdutoNfe.cEANTrib = listaProdutoNfe(i).cEANTrib
                ProdutoNfe.CFOP = listaProdutoNfe(i).CFOP
                ProdutoNfe.cProd = listaProdutoNfe(i).cProd
                ProdutoNfe.EXTIPI = listaProdutoNfe(i).EXTIPI
                ProdutoNfe.indTot = listaProdutoNfe(i).indTot
                ProdutoNfe.infAdProd = listaProdutoNfe(i).infAdProd
                ProdutoNfe.NCM = listaProdutoNfe(i).NCM
                ProdutoNfe.nItem = listaProdutoNfe(i).nItem
                ProdutoNfe.NVE = listaProdutoNfe(i).NVE
                ProdutoNfe.qCom = listaProdutoNfe(i).qCom
                ProdutoNfe.qTrib = listaProdutoNfe(i).qTrib
                ProdutoNfe.vDesc = listaProdutoNfe(i).vDesc
                ProdutoNfe.vFrete = listaProdutoNfe(i).vFrete
                ProdutoNfe.vOutro = listaProdutoNfe(i).vOutro
                ' A missing discount counts as 0 in the net value.
                If Not IsNothing(listaProdutoNfe(i).vDesc) Then
                    ValorDesconto = listaProdutoNfe(i).vDesc
                Else
                    ValorDesconto = 0
                End If
                ' ValorFrete is filled from vOutro (other expenses), not from vFrete; a missing
                ' value counts as 0.
                If Not IsNothing(listaProdutoNfe(i).vOutro) Then
                    ValorFrete = listaProdutoNfe(i).vOutro
                Else
                    ValorFrete = 0
                End If

                ' Net item value = vProd + vOutro − vDesc; for example vProd 100, vOutro 5, vDesc
                ' 10 gives vProd 95, while SubTotal keeps the gross 100.
                ValorTotalProduto = listaProdutoNfe(i).vProd
                ValorTotalProduto = ValorTotalProduto + ValorFrete - ValorDesconto

                ProdutoNfe.SubTotal = listaProdutoNfe(i).vProd
                ProdutoNfe.vProd = ValorTotalProduto

                ProdutoNfe.vSeg = listaProdutoNfe(i).vSeg
                ProdutoNfe.vUnCom = listaProdutoNfe(i).vUnCom
                ProdutoNfe.ValorIPI = listaProdutoNfe(i).ValorIPI
                ProdutoNfe.ValorST = listaProdutoNfe(i).ValorST
                ' Marks the entry as automatic before GravaItemNota(True) writes the item from the
                ' current ProdutoNfe fields; a False stops the loop, leaving any items already
                ' written in place.
                _tipoEntrada = "Automatica"
                If Not GravaItemNota(True) Then
                    Throw New Exception("Erro na gravação da nota fiscal,operação cancelada!")
                End If
            Next

            ' Each installment is copied into the shared Faturamento object and written in turn;
            ' an empty list writes none and does not fail.
            For i = 0 To listaFaturamento.Count - 1
                Faturamento.dVenc = listaFaturamento(i).dVenc
                Faturamento.nDup = listaFaturamento(i).nDup
                Faturamento.nFat = listaFaturamento(i).nFat
                Faturamento.vDesc = listaFaturamento(i).vDesc
                Faturamento.vDup = listaFaturamento(i).vDup
                Faturamento.vLiq = listaFaturamento(i).vLiq
                Faturamento.vOrig = listaFaturamento(i).vOrig
                If Not GravaFatura() Then
                    Throw New Exception("Erro ao gravar a fatura,operação cancelada!")

                End If
            Next
            Return _numeroControleNfe
        Catch ex As Exception
            ' Rethrowing with only the message drops the original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the NF-e key and the ICMSTot totals. Each total has its own Try, so a missing column
    ''' sets just that field to "" and the rest are still read. A decimal point is replaced by a
    ''' comma, for example "1234.56" becomes "1234,56".
    ''' </summary>
    Private Function LerXmlImpostoProduto(ByVal CaminhoArquivoXml As String) As Boolean
        Try
            Dim XmlNfe As New XmlDocument
            XmlNfe.Load(CaminhoArquivoXml)

            Dim xmlNota As New XmlDocument
            xmlNota.Load(CaminhoArquivoXml)
            'constração do dataset de retorno da nota

            Dim ds_nota As New DataSet
            ' ReadXml creates one DataTable per repeated XML element, which makes infNFe and
            ' ICMSTot available as DataMember names.
            ds_nota.ReadXml(CaminhoArquivoXml)
            Dim binding_cabeca_nota As New BindingSource
            binding_cabeca_nota.DataSource = ds_nota
            binding_cabeca_nota.DataMember = "infNFe"

            ' Current is the first row of the infNFe table; its Id attribute becomes the note key.
            Me.IdentificacaoNFe.IdChaveNfe = binding_cabeca_nota.Current("Id").ToString
            ' Switching the DataMember on the same BindingSource moves Current to the first
            ' ICMSTot row, which every read below uses.
            binding_cabeca_nota.DataMember = "ICMSTot"

            Try
                Me.TotalNfe.vBC = Replace(binding_cabeca_nota.Current("vBC").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vBC = ""
            End Try


            Try
                Me.TotalNfe.vICMS = Replace(binding_cabeca_nota.Current("vICMS").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vICMS = ""
            End Try


            Try
                Me.TotalNfe.vICMSDeson = Replace(binding_cabeca_nota.Current("vICMSDeson").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vICMSDeson = ""
            End Try

            Try
                Me.TotalNfe.vBCST = Replace(binding_cabeca_nota.Current("vBCST").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vBCST = ""
            End Try

            Try
                Me.TotalNfe.vST = Replace(binding_cabeca_nota.Current("vST").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vST = ""
            End Try

            Try
                Me.TotalNfe.vProd = Replace(binding_cabeca_nota.Current("vProd").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vProd = ""
            End Try
            Try
                Me.TotalNfe.vFrete = Replace(binding_cabeca_nota.Current("vFrete").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vFrete = ""
            End Try
            Try
                Me.TotalNfe.vSeg = Replace(binding_cabeca_nota.Current("vSeg").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vSeg = ""
            End Try
            Try
                Me.TotalNfe.vDesc = Replace(binding_cabeca_nota.Current("vDesc").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vDesc = ""
            End Try
            Try
                Me.TotalNfe.vII = Replace(binding_cabeca_nota.Current("vII").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vII = ""
            End Try
            Try
                Me.TotalNfe.vIPI = Replace(binding_cabeca_nota.Current("vIPI").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vIPI = ""
            End Try
            Try
                Me.TotalNfe.vPIS = Replace(binding_cabeca_nota.Current("vPIS").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vPIS = ""
            End Try
            Try
                Me.TotalNfe.vCOFINS = Replace(binding_cabeca_nota.Current("vCOFINS").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vCOFINS = ""
            End Try
            Try
                Me.TotalNfe.vOutro = Replace(binding_cabeca_nota.Current("vOutro").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vOutro = ""
            End Try
            Try
                Me.TotalNfe.vNF = Replace(binding_cabeca_nota.Current("vNF").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vNF = ""
            End Try
            Try
                Me.TotalNfe.vTotTrib = Replace(binding_cabeca_nota.Current("vTotTrib").ToString, ".", ",")
            Catch ex As Exception
                Me.TotalNfe.vTotTrib = ""
            End Try

            ' Reaching here always returns True; any error outside the per-field Try blocks is
            ' rethrown rather than returned as False.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False when no matching entry exists; a match is reported by throwing, never by
    ''' returning True. Each value is replaced by "" when Nothing and escaped with
    ''' MySqlHelper.EscapeString before it is joined into the SQL text.
    ''' </summary>
    Public Function VerificaSeJaFoiDadoEntradaNfe() As Boolean
        Try
            'verifica se a nota já está cadastrada,para não duplicar a entrada
            Dim dt_notas As New DataTable
            ' Only non-deleted (excluido=0), finalized (finalizado=1) entries of the same store,
            ' number, series and issuer CNPJ count, so an unfinished entry for the same note does
            ' not block the import.
            dt_notas = RealizaConecaoMysqlDataTable("select id,nome_operador,datahora_operacao,nome_fornecedor,nNF,serie from gw_compras_entrada where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and finalizado=1 and nNF='" & MySqlHelper.EscapeString(If(Me.IdentificacaoNFe.nNF, "")) & "' and serie='" & MySqlHelper.EscapeString(If(Me.IdentificacaoNFe.serie, "")) & "' and cnpj='" & MySqlHelper.EscapeString(If(Me.Emitente.CNPJ, "")) & "'")
            If dt_notas.Rows.Count > 0 Then
                ' The message lists the operator, time, supplier, number, series and control id of
                ' the first matching row, so the user can find the earlier entry.
                Throw New Exception("Esta nota fiscal já foi inserida no sistema:" & vbCrLf & "Operador: " & dt_notas.Rows(0)("nome_operador") & vbCrLf & "Data: " & dt_notas.Rows(0)("datahora_operacao") & vbCrLf & "Fornecedor: " & dt_notas.Rows(0)("nome_fornecedor") & vbCrLf & "Nº nota fiscal: " & dt_notas.Rows(0)("nNF") & vbCrLf & "Série: " & dt_notas.Rows(0)("serie") & vbCrLf & "Nº Ctrl: " & dt_notas.Rows(0)("id"))
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
