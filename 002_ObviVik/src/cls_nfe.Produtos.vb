' Reads the line items of one invoice from MySQL and turns each row into an NFe detail entry
' appended to InformacaoNota.det. ObtemProdutoNotaFiscal works through class-level objects
' (produtoItem, impostoGeral, produtoAcumulado, InformacaoNota, _idLojaCadastro, _numeroControle,
' _ocorrencia) that are shared with the rest of cls_nfe. For each row it copies product fields,
' calls the ICMS, PIS, COFINS and IPI routines with the product code, optionally attaches
' interstate ICMS data, writes the item number back to the database and then replaces the per-item
' objects with fresh ones. ObterMotivoDesoneracao maps an integer code to the ICMS relief reason
' enum.
Imports System
Imports System.Data
Imports System.Security.Cryptography.X509Certificates

Imports MySql.Data
Imports MySql.Data.Common
Imports MySql.Data.MySqlClient

Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports NFe.Servicos.Retorno
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Identificacao
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
Imports NFe.Classes.Informacoes.Pagamento.Tipos
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes.Informacoes.Transporte
Imports NFe.Classes.Informacoes.Transporte.Tipos

Imports System.Net.Sockets
Imports System.Windows.Forms

''' <summary>
''' Classe Que Gerencia Notas Fiscais Eletronicas
''' </summary>
Partial Public Class cls_nfe


    ''' <summary>
    ''' Objetos para Manipulacao da Informacao no NFe
    ''' </summary>



    ''' <summary>
    ''' Obtem Todos os produtos da Nota a ser Emitida no NFe
    ''' </summary>
    Private Function ObtemProdutoNotaFiscal() As Boolean

        ' Any exception stores its message in _ocorrencia and returns False, so callers get only a
        ' Boolean and must read _ocorrencia for the reason.
        Try


            Dim objLeitoraItem As New DataTable
            Dim objLeitoraInternacional As New DataTable

            ' One ICMSUFDest instance is kept for the whole loop. After it is attached to an item
            ' it is swapped for a new one, so no two items share the same object.
            Dim pICMSInter As NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSUFDest

            pICMSInter = New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSUFDest

            ' Only rows that are not soft-deleted (excluido=0) and belong to this store and
            ' control number are read. They are ordered by id, so item numbers follow the order in
            ' which the rows were stored.
            objLeitoraItem = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' order by id asc", 1)

            '' Obtendo Todos os Itens Registrados Para Nota Em Questao

            If objLeitoraItem.Rows.Count > 0 Then

                Dim idxProduto As Integer = 0

                ' idxProduto starts at 0, so the loop covers rows 0 to Count-1, and nItem later
                ' becomes idxProduto + 1. For example, the third row gets item 3.
                For idxProduto = idxProduto To objLeitoraItem.Rows.Count - 1


                    produtoItem.cProd = objLeitoraItem.Rows(idxProduto).Item("codigo_produto")

                    ' A blank barcode is written explicitly as an empty cEAN instead of leaving
                    ' the previous value.
                    If objLeitoraItem.Rows(idxProduto).Item("codigo_barras") <> "" Then
                        produtoItem.cEAN = objLeitoraItem.Rows(idxProduto).Item("codigo_barras")
                    Else
                        produtoItem.cEAN = ""
                    End If

                    produtoItem.xProd = objLeitoraItem.Rows(idxProduto).Item("descricao")
                    produtoItem.NCM = objLeitoraItem.Rows(idxProduto).Item("codigo_ncm")

                    ' CEST and NVE are set only when non-empty. Otherwise the freshly created prod
                    ' object keeps its default.
                    If objLeitoraItem.Rows(idxProduto).Item("codigo_cest") <> "" Then
                        produtoItem.CEST = objLeitoraItem.Rows(idxProduto).Item("codigo_cest")
                    End If

                    If objLeitoraItem.Rows(idxProduto).Item("nve") <> "" Then
                        produtoItem.NVE = objLeitoraItem.Rows(idxProduto).Item("nve")
                    End If

                    produtoItem.CFOP = objLeitoraItem.Rows(idxProduto).Item("cfop")
                    produtoItem.uCom = objLeitoraItem.Rows(idxProduto).Item("und")
                    produtoItem.qCom = objLeitoraItem.Rows(idxProduto).Item("qtd")
                    produtoItem.vUnCom = objLeitoraItem.Rows(idxProduto).Item("valor_unitario")
                    produtoItem.vProd = objLeitoraItem.Rows(idxProduto).Item("subtotal")

                    If objLeitoraItem.Rows(idxProduto).Item("codigo_ean") <> "" Then
                        produtoItem.cEANTrib = objLeitoraItem.Rows(idxProduto).Item("codigo_ean")
                    Else
                        produtoItem.cEANTrib = ""
                    End If

                    ' The taxable unit, quantity and unit price reuse the commercial columns, so
                    ' the taxable values always equal the commercial ones.
                    produtoItem.uTrib = objLeitoraItem.Rows(idxProduto).Item("und")


                    produtoItem.qTrib = objLeitoraItem.Rows(idxProduto).Item("qtd")
                    produtoItem.vUnTrib = objLeitoraItem.Rows(idxProduto).Item("valor_unitario")

                    ' Freight, insurance, discount and surcharge are assigned only when greater
                    ' than zero. A row with valor_frete = 0 leaves vFrete untouched on the new
                    ' prod object.
                    If CDec(objLeitoraItem.Rows(idxProduto).Item("valor_frete")) > 0 Then
                        produtoItem.vFrete = CDec(objLeitoraItem.Rows(idxProduto).Item("valor_frete"))
                    End If

                    If CDec(objLeitoraItem.Rows(idxProduto).Item("valor_seguro")) > 0 Then
                        produtoItem.vSeg = CDec(objLeitoraItem.Rows(idxProduto).Item("valor_seguro"))
                    End If

                    If CDec(objLeitoraItem.Rows(idxProduto).Item("valor_desconto")) > 0 Then
                        produtoItem.vDesc = CDec(objLeitoraItem.Rows(idxProduto).Item("valor_desconto"))
                    End If

                    If CDec(objLeitoraItem.Rows(idxProduto).Item("valor_acrescimo")) > 0 Then
                        produtoItem.vOutro = CDec(objLeitoraItem.Rows(idxProduto).Item("valor_acrescimo"))
                    End If


                    ' The approximate total tax goes on the item's imposto object, not on prod.
                    If CDec(objLeitoraItem.Rows(idxProduto).Item("valor_tributo")) > 0 Then
                        impostoGeral.vTotTrib = CDec(objLeitoraItem.Rows(idxProduto).Item("valor_tributo"))
                    End If


                    ' Only the exact value "1" counts the item toward the invoice total. Any other
                    ' value, such as "0" or blank, marks it as excluded.
                    produtoItem.indTot = IIf(objLeitoraItem.Rows(idxProduto).Item("somar_produto") = "1", IndicadorTotal.ValorDoItemCompoeTotalNF, IndicadorTotal.ValorDoItemNaoCompoeTotalNF)

                    '' Anexando Impostos

                    If Not ObterImpostoICMS(objLeitoraItem.Rows(idxProduto).Item("codigo_produto")) Then
                        Return False
                    End If

                    If Not ObterImpostoPIS(objLeitoraItem.Rows(idxProduto).Item("codigo_produto")) Then
                        Return False
                    End If

                    If Not ObterImpostoCOFINS(objLeitoraItem.Rows(idxProduto).Item("codigo_produto")) Then
                        Return False
                    End If

                    If Not ObterImpostoIPI(objLeitoraItem.Rows(idxProduto).Item("codigo_produto")) Then
                        Return False
                    End If

                    ' Interstate destination ICMS data is looked up per item by product code, with
                    ' the code escaped. When several rows match, only the first is used.
                    objLeitoraInternacional = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & MySqlHelper.EscapeString(Convert.ToString(objLeitoraItem.Rows(idxProduto).Item("codigo_produto"))) & "'", 1)


                    If objLeitoraInternacional.Rows.Count > 0 Then

                        pICMSInter.pFCPUFDest = objLeitoraInternacional.Rows(0).Item("pFCPUFDest")
                        pICMSInter.pICMSInter = objLeitoraInternacional.Rows(0).Item("pICMSInter")
                        pICMSInter.pICMSInterPart = objLeitoraInternacional.Rows(0).Item("pICMSInterPart")
                        pICMSInter.pICMSUFDest = objLeitoraInternacional.Rows(0).Item("pICMSUFDest")
                        pICMSInter.vBCUFDest = objLeitoraInternacional.Rows(0).Item("vBCUFDest")
                        pICMSInter.vFCPUFDest = objLeitoraInternacional.Rows(0).Item("vFCPUFDest")
                        pICMSInter.vICMSUFDest = objLeitoraInternacional.Rows(0).Item("vICMSUFDest")
                        pICMSInter.vICMSUFRemet = objLeitoraInternacional.Rows(0).Item("vICMSUFRemet")

                        ' This is attached only when a matching row exists. Items without one keep
                        ' whatever ICMSUFDest the new imposto object has.
                        impostoGeral.ICMSUFDest = pICMSInter

                        pICMSInter = Nothing

                        pICMSInter = New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSUFDest


                    End If

                    With produtoAcumulado

                        ' The item number is 1-based to match the write-back to gw_nota_produto
                        ' below.
                        .nItem = idxProduto + 1
                        .prod = produtoItem
                        .imposto = impostoGeral

                        ' Additional product info is trimmed, and it is set only when something
                        ' remains after trimming.
                        If Trim(objLeitoraItem.Rows(idxProduto).Item("infAdProd")) <> "" Then
                            .infAdProd = Trim(objLeitoraItem.Rows(idxProduto).Item("infAdProd"))
                        End If

                    End With

                    ' The sequence number assigned here is stored on the source row, matched by
                    ' its id, so the database agrees with nItem in the generated invoice.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_nota_produto set nuemro_item='" & idxProduto + 1 & "' where id='" & MySqlHelper.EscapeString(Convert.ToString(objLeitoraItem.Rows(idxProduto).Item("id"))) & "'", 1)

                    ' The same produtoAcumulado reference is added to the list, which is why new
                    ' instances are created below instead of clearing the current ones.
                    InformacaoNota.det.Add(produtoAcumulado)

                    ''Reiniciando Classes 

                    impostoGeral = Nothing

                    ' Setting the objects to Nothing and then checking IsNothing always creates a
                    ' new instance. The next row therefore starts from blank objects, and the
                    ' entry just added is not changed.
                    If IsNothing(impostoGeral) Then
                        impostoGeral = New NFe.Classes.Informacoes.Detalhe.Tributacao.imposto
                    End If

                    produtoItem = Nothing

                    If IsNothing(produtoItem) Then
                        produtoItem = New NFe.Classes.Informacoes.Detalhe.prod
                    End If

                    produtoAcumulado = Nothing

                    If IsNothing(produtoAcumulado) Then
                        produtoAcumulado = New NFe.Classes.Informacoes.Detalhe.det
                    End If

                Next

            Else

                ' An invoice with no matching items is treated as an error and nothing is added.
                _ocorrencia = "Não foi possível selecionar os produtos,operação cancelada!"
                Return False

            End If

            ' True is returned only after every row has been processed and every tax routine has
            ' succeeded.
            Return True

        Catch err As Exception

            _ocorrencia = err.Message
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Converte Inteiro para Motivos de Desoneração Existente
    ''' </summary>
    Public Function ObterMotivoDesoneracao(ByVal motivoDesoneracao As Integer) As NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.MotivoDesoneracaoIcms
        Try
            ' Each listed code maps to the enum value with the same number. A code not listed,
            ' such as 2 or 12, matches no case, so the function ends without a Return and yields
            ' the enum's default, whose numeric value is 0.
            Select Case motivoDesoneracao
                Case 1
                    Return 1
                Case 3
                    Return 3
                Case 4
                    Return 4
                Case 5
                    Return 5
                Case 6
                    Return 6
                Case 7
                    Return 7
                Case 8
                    Return 8
                Case 9
                    Return 9
                Case 10
                    Return 10
                Case 11
                    Return 11
                Case 16
                    Return 16
            End Select

        Catch err As Exception
            ' The exception is rethrown as a plain Exception that carries only the message, so the
            ' original exception type and stack trace are not passed to the caller.
            Throw New Exception(err.Message)
        End Try
    End Function


End Class
