' Fills listaProdutoNfe with the items of an NF-e XML file, adding one cls_produto per det
' element. Me.ProdutoNfe serves as a scratch record: each field is filled in turn, then the whole
' record is copied into a new list entry. A streaming XmlTextReader pass runs first; at the end of
' each prod it also scans the following tax block for origin, ICMS-ST and IPI. If that pass
' throws, the list is emptied and a second pass walks the det/prod tables that DataSet.ReadXml
' inferred from the same file. Both passes uppercase or truncate text and turn decimal points into
' commas.
Imports System.Data
Imports System.Xml
Imports System.Data.OleDb 'referenciar system.data.oledb

Partial Public Class cls_entrada_nota

    ''' <summary>
    ''' Reads the file at CaminhoArquivoXml and returns True once listaProdutoNfe is filled by
    ''' either pass. No path returns False: a failure outside the reader pass reaches the caller as
    ''' an exception.
    ''' </summary>
    Private Function LerXmlProduto(ByVal CaminhoArquivoXml As String) As Boolean

        ' Any exception here, including one from the DataSet pass, is rethrown at the end as a
        ' plain Exception that carries only the original message.
        Try
            Dim bsNfe As BindingSource
            Dim arrProduto As ArrayList
            Dim txr As XmlTextReader
            Dim dtsXML As DataSet
            Dim noRoot As XmlNodeList
            Dim xNoRoot As XmlNode
            Dim xNsmgr As XmlNamespaceManager
            Dim xDocNFe As XmlDocument


            Dim objLeitorXml As XmlTextReader
            Dim objXml As XmlDocument

            objLeitorXml = New XmlTextReader(CaminhoArquivoXml)
            ' With no resolver, the reader does not fetch external resources such as DTDs or
            ' entities that the file references.
            objLeitorXml.XmlResolver = Nothing
            arrProduto = New ArrayList

            xDocNFe = New XmlDocument
            xDocNFe.XmlResolver = Nothing
            xNsmgr = New XmlNamespaceManager(xDocNFe.NameTable)
            xNsmgr.AddNamespace("nfe", "http://www.portalfiscal.inf.br/nfe")
            xDocNFe.Load(CaminhoArquivoXml)

            xNoRoot = xDocNFe.SelectSingleNode("nfe:nfeProc/nfe:NFe/nfe:infNFe/nfe:det/nfe:imposto/nfe:ICMS", xNsmgr)
            noRoot = xDocNFe.SelectNodes("det/imposto/ICMS")

            'carrega o xml
            objXml = New XmlDocument
            objXml.XmlResolver = Nothing
            objXml.Load(CaminhoArquivoXml)

            ' ReadXml runs before the streaming pass. A file that is not well-formed therefore
            ' fails here and goes straight to the outer Catch, with no fallback.
            dtsXML = New DataSet
            txr = New XmlTextReader(CaminhoArquivoXml)
            txr.XmlResolver = Nothing
            ' The Finally closes the DataSet reader even when ReadXml throws.
            Try
                dtsXML.ReadXml(txr)
            Finally
                txr.Close()
            End Try
            bsNfe = New BindingSource
            bsNfe.DataSource = dtsXML
            ' The second assignment replaces the first, so the binding points at the inferred det
            ' table. Its row count later bounds the fallback loop.
            bsNfe.DataMember = "infNFe"
            bsNfe.DataMember = "det"
            ' The list starts empty on every call, so reading a second file does not add to the
            ' items of the first.
            listaProdutoNfe.Clear()
            ' Skips the header elements and stops on the first det. If the file has no det, the
            ' reader ends up at EOF, the loop below never runs, and True is returned with an empty
            ' list.
            objLeitorXml.ReadToFollowing("det")
            ' Any exception in this reader pass lands in the Catch below, which empties the list
            ' again, and control falls through to the DataSet pass.
            Try

                Do While objLeitorXml.Read()
                    ' IsStartElement calls MoveToContent, which first skips whitespace. The name
                    ' tests therefore see the next element or text node.
                    If objLeitorXml.IsStartElement Then
                        ' Names are matched anywhere after the first det, not only inside prod. A
                        ' record is added to the list only when a prod end tag is met below.
                        If objLeitorXml.Name = "cProd" Then
                            ' Read() moves from the start tag to its text node, whose Value is the
                            ' content. Text nodes have an empty Name, so none of the later tests
                            ' in this iteration match.
                            objLeitorXml.Read()
                            Me.ProdutoNfe.cProd = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "cEAN" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.cEAN = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "xProd" Then
                            objLeitorXml.Read()
                            ' Keeps the first 100 characters and uppercases them, e.g. "Parafuso
                            ' sext." becomes "PARAFUSO SEXT.". Shorter names are kept whole.
                            Me.ProdutoNfe.xProd = UCase(Mid(objLeitorXml.Value, 1, 100))
                        End If
                        If objLeitorXml.Name = "NCM" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.NCM = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "NVE" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.NVE = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "EXTIPI" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.EXTIPI = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "CFOP" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.CFOP = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "uCom" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.uCom = UCase(objLeitorXml.Value)
                        End If
                        If objLeitorXml.Name = "qCom" Then
                            objLeitorXml.Read()
                            ' Every point becomes a comma, e.g. qCom "10.5000" is stored as
                            ' "10,5000". The same conversion is used for all the value and
                            ' quantity fields below.
                            Me.ProdutoNfe.qCom = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vUnCom" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vUnCom = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vProd" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vProd = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "cEANTrib" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.cEANTrib = objLeitorXml.Value
                        End If
                        If objLeitorXml.Name = "uTrib" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.uTrib = UCase(objLeitorXml.Value)
                        End If
                        If objLeitorXml.Name = "qTrib" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.qTrib = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vUnTrib" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vUnTrib = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vFrete" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vFrete = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vSeg" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vSeg = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vDesc" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vDesc = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "vOutro" Then
                            objLeitorXml.Read()
                            Me.ProdutoNfe.vOutro = Replace(objLeitorXml.Value, ".", ",")
                        End If
                        If objLeitorXml.Name = "indTot" Then
                            objLeitorXml.Read()
                            ' CType converts a numeric string such as "1" to the enum member with
                            ' that value. A non-numeric value throws, which sends control to the
                            ' Catch that empties the list.
                            Me.ProdutoNfe.indTot = CType(objLeitorXml.Value, NFeIncluirProdutoTotal)
                        End If

                        If objLeitorXml.Name = "orig" Then
                            If objLeitorXml.Read() Then
                                ' Unlike the tax-block scan below, this origin read has no
                                ' IsNumeric check, so a non-numeric value throws into the Catch.
                                Me.ProdutoNfe.OrigemMercadoria = CType(objLeitorXml.Value, ProdutoOrigemMercadoria)
                            End If
                        End If
                    End If

                    ' The end of prod starts the tax scan and then commits the item. Everything
                    ' read since the previous commit goes into this record.
                    If objLeitorXml.NodeType = XmlNodeType.EndElement And objLeitorXml.Name = "prod" Then
                        Do While objLeitorXml.Read

                            ' Inside the tax block, values are taken only when IsNumeric accepts
                            ' them. Otherwise the field keeps what it already holds: 0 for ST and
                            ' IPI after a reset, or the previous item's origin, since
                            ' OrigemMercadoria is not among the reset fields.
                            If objLeitorXml.Name = "orig" Then
                                If objLeitorXml.Read() Then
                                    If IsNumeric(objLeitorXml.Value) Then
                                        Me.ProdutoNfe.OrigemMercadoria = CType(objLeitorXml.Value, ProdutoOrigemMercadoria)
                                    End If
                                End If
                            End If
                            If objLeitorXml.Name = "vICMSST" Then
                                If objLeitorXml.Read() Then
                                    If IsNumeric(objLeitorXml.Value) Then
                                        Me.ProdutoNfe.ValorST = Replace(objLeitorXml.Value, ".", ",")
                                    End If
                                End If
                            End If
                            If objLeitorXml.Name = "vIPI" Then
                                If objLeitorXml.Read() Then
                                    If IsNumeric(objLeitorXml.Value) Then
                                        Me.ProdutoNfe.ValorIPI = Replace(objLeitorXml.Value, ".", ",")
                                    End If
                                End If
                            End If

                            ' The scan stops at the end of imposto, and the outer loop goes on to
                            ' the next det. If no imposto end tag follows, the scan runs to EOF,
                            ' the item is still added, and the outer loop ends.
                            If objLeitorXml.NodeType = XmlNodeType.EndElement And objLeitorXml.Name = "imposto" Then

                                Exit Do
                            End If


                        Loop

                        'adiciona o produto no documento
                        Me.listaProdutoNfe.Add(New cls_produto() With {
                                            .cProd = ProdutoNfe.cProd,
                                            .cEAN = ProdutoNfe.cEAN,
                                            .xProd = ProdutoNfe.xProd,
                                            .NCM = ProdutoNfe.NCM,
                                            .NVE = ProdutoNfe.NVE,
                                            .EXTIPI = ProdutoNfe.EXTIPI,
                                            .CFOP = ProdutoNfe.CFOP,
                                            .uCom = ProdutoNfe.uCom,
                                            .qCom = ProdutoNfe.qCom,
                                            .vUnCom = ProdutoNfe.vUnCom,
                                            .vProd = ProdutoNfe.vProd,
                                            .cEANTrib = ProdutoNfe.cEANTrib,
                                            .uTrib = ProdutoNfe.uTrib,
                                            .qTrib = ProdutoNfe.qTrib,
                                            .vUnTrib = ProdutoNfe.vUnTrib,
                                            .vFrete = ProdutoNfe.vFrete,
                                            .vSeg = ProdutoNfe.vSeg,
                                            .vDesc = ProdutoNfe.vDesc,
                                            .vOutro = ProdutoNfe.vOutro,
                                            .indTot = ProdutoNfe.indTot,
                                            .OrigemMercadoria = ProdutoNfe.OrigemMercadoria,
                                            .ValorST = ProdutoNfe.ValorST,
                                            .ValorIPI = ProdutoNfe.ValorIPI
                                    })

                        ' ProdutoNfe is reused for every item. ST and IPI are reset to 0 and the
                        ' optional prod fields are cleared to Nothing, which the import reads as 0, before
                        ' the next item.
                        Me.ProdutoNfe.ValorIPI = 0
                        Me.ProdutoNfe.ValorST = 0
                        Me.ProdutoNfe.NVE = Nothing
                        Me.ProdutoNfe.EXTIPI = Nothing
                        Me.ProdutoNfe.vFrete = Nothing
                        Me.ProdutoNfe.vSeg = Nothing
                        Me.ProdutoNfe.vDesc = Nothing
                        Me.ProdutoNfe.vOutro = Nothing


                    End If
                Loop
                ' The Finally below closes the reader before this return completes. The DataSet
                ' pass after this block runs only when the reader pass threw.
                Return True
            Catch ex As Exception
                listaProdutoNfe.Clear()
            Finally
                ' Closing here releases the file whichever way the reader pass ends.
                objLeitorXml.Close()
            End Try

            Try
                ' The upper bound is read once when the For starts, while DataMember is still
                ' "det". The number of iterations is therefore the number of det rows.
                For i As Integer = 0 To bsNfe.Count - 1
                    Try

                        'carrega o produto
                        If Not IsNothing(Ultilitario) Then Ultilitario.BarraProgressoEditaValor(bsNfe.Count, i + 1, "Carregando dados produto " + CType(i + 1, String) + " de " + CType(bsNfe.Count, String))
                        ' Switches the binding to the inferred prod table, and MoveNext at the end
                        ' of each iteration advances it. This relies on the prod rows lining up
                        ' with the det rows by position.
                        bsNfe.DataMember = "prod"
                        Try
                            ' Current is a DataRowView indexed by column name. A column that no
                            ' item in the file has raises an exception, and the Catch stores "". A
                            ' missing value in an existing column is DBNull, whose ToString is
                            ' also "".
                            Me.ProdutoNfe.cProd = bsNfe.Current("cProd").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.cProd = ""
                        End Try
                        Try
                            Me.ProdutoNfe.cEAN = bsNfe.Current("cEAN").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.cEAN = ""
                        End Try
                        Try
                            Me.ProdutoNfe.xProd = UCase(Mid(bsNfe.Current("xProd").ToString, 1, 100))
                        Catch ex As Exception
                            Me.ProdutoNfe.xProd = ""
                        End Try
                        Try
                            Me.ProdutoNfe.NCM = bsNfe.Current("NCM").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.NCM = ""
                        End Try
                        Try
                            Me.ProdutoNfe.NVE = bsNfe.Current("NVE").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.NVE = ""
                        End Try
                        Try
                            Me.ProdutoNfe.EXTIPI = bsNfe.Current("EXTIPI").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.EXTIPI = ""
                        End Try
                        Try
                            Me.ProdutoNfe.CFOP = bsNfe.Current("CFOP").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.CFOP = ""
                        End Try
                        Try
                            Me.ProdutoNfe.uCom = UCase(bsNfe.Current("uCom").ToString)
                        Catch ex As Exception
                            Me.ProdutoNfe.uCom = ""
                        End Try
                        Try
                            ' As in the reader pass, "10.5000" becomes "10,5000". A failed read
                            ' yields "", not Nothing.
                            Me.ProdutoNfe.qCom = Replace(bsNfe.Current("qCom").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.qCom = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vUnCom = Replace(bsNfe.Current("vUnCom").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vUnCom = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vProd = Replace(bsNfe.Current("vProd").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vProd = ""
                        End Try
                        Try
                            Me.ProdutoNfe.cEANTrib = bsNfe.Current("cEANTrib").ToString
                        Catch ex As Exception
                            Me.ProdutoNfe.cEANTrib = ""
                        End Try
                        Try
                            Me.ProdutoNfe.uTrib = UCase(bsNfe.Current("uTrib").ToString)
                        Catch ex As Exception
                            Me.ProdutoNfe.uTrib = ""
                        End Try
                        Try
                            Me.ProdutoNfe.qTrib = Replace(bsNfe.Current("qTrib").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.qTrib = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vUnTrib = Replace(bsNfe.Current("vUnTrib").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vUnTrib = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vFrete = Replace(bsNfe.Current("vFrete").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vFrete = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vSeg = Replace(bsNfe.Current("vSeg").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vSeg = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vDesc = Replace(bsNfe.Current("vDesc").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vDesc = ""
                        End Try
                        Try
                            Me.ProdutoNfe.vOutro = Replace(bsNfe.Current("vOutro").ToString, ".", ",")
                        Catch ex As Exception
                            Me.ProdutoNfe.vOutro = ""
                        End Try
                        Try
                            ' A numeric string such as "0" converts to the enum member with that
                            ' value. On failure, Nothing gives the enum its zero value.
                            Me.ProdutoNfe.indTot = CType(bsNfe.Current("indTot").ToString, NFeIncluirProdutoTotal)
                        Catch ex As Exception
                            Me.ProdutoNfe.indTot = Nothing
                        End Try

                        'adiciona o produto no documento
                        Me.listaProdutoNfe.Add(New cls_produto() With {
                                .cProd = ProdutoNfe.cProd,
                                .cEAN = ProdutoNfe.cEAN,
                                .xProd = ProdutoNfe.xProd,
                                .NCM = ProdutoNfe.NCM,
                                .NVE = ProdutoNfe.NVE,
                                .EXTIPI = ProdutoNfe.EXTIPI,
                                .CFOP = ProdutoNfe.CFOP,
                                .uCom = ProdutoNfe.uCom,
                                .qCom = ProdutoNfe.qCom,
                                .vUnCom = ProdutoNfe.vUnCom,
                                .vProd = ProdutoNfe.vProd,
                                .cEANTrib = ProdutoNfe.cEANTrib,
                                .uTrib = ProdutoNfe.uTrib,
                                .qTrib = ProdutoNfe.qTrib,
                                .vUnTrib = ProdutoNfe.vUnTrib,
                                .vFrete = ProdutoNfe.vFrete,
                                .vSeg = ProdutoNfe.vSeg,
                                .vDesc = ProdutoNfe.vDesc,
                                .vOutro = ProdutoNfe.vOutro,
                                .indTot = ProdutoNfe.indTot,
                                .OrigemMercadoria = ProdutoNfe.OrigemMercadoria
                        })

                        Try
                            ' Runs after the copy, so the next iteration reads the following prod
                            ' row.
                            bsNfe.MoveNext()
                        Catch ex As Exception
                            Throw New Exception(ex.Message)
                        End Try
                    Catch ex As Exception
                        ' Any error in an item stops the whole fallback pass and is rethrown with
                        ' the same message through each enclosing Catch.
                        Throw New Exception(ex.Message)
                    End Try
                Next
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try

            ' Reached only when the reader pass threw and the fallback filled the list without
            ' error.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function
End Class
