' Reads an NF-e XML file and copies its access key, its ICMS totals and its billing installments
' into the class's IdentificacaoNFe, TotalNfe, Faturamento and listaFaturamento members. Each
' function parses the file into its own DataSet, so neither depends on the other having run. Each
' moves a BindingSource between the tables that the DataSet infers from the XML elements by
' switching DataMember. Decimal points in numeric text become commas. A missing single value
' becomes an empty string, while any other failure reaches the caller as a plain Exception
' carrying only the original message.
Imports System.Xml

Partial Public Class cls_entrada_nota

#Region "Rotina Xml"
    Private Function LerXmlTotais(ByVal CaminhoArquivoXml As String) As Boolean

        Try

            Dim XmlDoc As XmlDocument
            Dim Ds As DataSet
            Dim BsNfe As BindingSource

            XmlDoc = New XmlDocument
            ' Load and ReadXml both parse the file, so a missing or malformed file throws here and
            ' ends up in the outer catch.
            XmlDoc.Load(CaminhoArquivoXml)

            Ds = New DataSet
            Ds.ReadXml(CaminhoArquivoXml)


            BsNfe = New BindingSource
            BsNfe.DataSource = Ds
            ' After this, Current is the first infNFe row, which holds the Id attribute of the
            ' invoice.
            BsNfe.DataMember = "infNFe"

            'Identificação Nota
            IdentificacaoNFe.IdChaveNfe = Replace((BsNfe.Current)("Id").ToString, "NFe", "")

            'Totais Nota Fiscal
            BsNfe.DataMember = "ICMSTot"

            ' Each field is guarded on its own, so a column absent from ICMSTot blanks only that
            ' value; the replace turns XML text such as 1234.56 into 1234,56.
            Try : TotalNfe.vBC = Replace((BsNfe.Current)("vBC").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vBC = "" : End Try
            Try : TotalNfe.vICMS = Replace((BsNfe.Current)("vICMS").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vICMS = "" : End Try
            Try : TotalNfe.vICMSDeson = Replace((BsNfe.Current)("vICMSDeson").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vICMSDeson = "" : End Try
            Try : TotalNfe.vBCST = Replace((BsNfe.Current)("vBCST").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vBCST = "" : End Try
            Try : TotalNfe.vST = Replace((BsNfe.Current)("vST").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vST = "" : End Try
            Try : TotalNfe.vProd = Replace((BsNfe.Current)("vProd").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vProd = "" : End Try
            Try : TotalNfe.vFrete = Replace((BsNfe.Current)("vFrete").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vFrete = "" : End Try
            Try : TotalNfe.vSeg = Replace((BsNfe.Current)("vSeg").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vSeg = "" : End Try
            Try : TotalNfe.vDesc = Replace((BsNfe.Current)("vDesc").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vDesc = "" : End Try
            Try : TotalNfe.vII = Replace((BsNfe.Current)("vII").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vII = "" : End Try
            Try : TotalNfe.vIPI = Replace((BsNfe.Current)("vIPI").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vIPI = "" : End Try
            Try : TotalNfe.vPIS = Replace((BsNfe.Current)("vPIS").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vPIS = "" : End Try
            Try : TotalNfe.vCOFINS = Replace((BsNfe.Current)("vCOFINS").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vCOFINS = "" : End Try
            Try : TotalNfe.vOutro = Replace((BsNfe.Current)("vOutro").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vOutro = "" : End Try
            Try : TotalNfe.vNF = Replace((BsNfe.Current)("vNF").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vNF = "" : End Try
            Try : TotalNfe.vTotTrib = Replace((BsNfe.Current)("vTotTrib").ToString, ".", ",") : Catch ex As Exception : TotalNfe.vTotTrib = "" : End Try

            Return True

        Catch ex As Exception

            ' Rethrowing builds a new Exception, so callers see only the message, without the
            ' original type or stack trace.
            Throw New Exception(ex.Message)

        End Try

    End Function

    Private Function LerXmlFaturamento(ByVal CaminhoArquivoXml As String) As Boolean

        Try

            Dim XmlDoc As XmlDocument
            Dim Ds As DataSet
            Dim BsNfe As BindingSource

            XmlDoc = New XmlDocument
            XmlDoc.Load(CaminhoArquivoXml)

            Ds = New DataSet
            Ds.ReadXml(CaminhoArquivoXml)

            BsNfe = New BindingSource
            BsNfe.DataSource = Ds
            BsNfe.DataMember = "infNFe"


            ' The list is emptied first, so an invoice without billing data leaves it empty
            ' instead of keeping entries from a previous file.
            listaFaturamento.Clear()

            Try
                BsNfe.DataMember = "cobr"
            Catch ex As Exception
                ' An invoice with no cobr element has no cobr table, so the DataMember assignment
                ' throws and the method reports success with an empty list.
                Return True
            End Try

            Try
                BsNfe.DataMember = "dup"
            Catch ex As Exception
                Return True
            End Try

            Try

                ' There is one iteration per dup row, meaning one per installment.
                For i = 0 To BsNfe.Count - 1

                    Try

                        ' The fat values always come from the first fat row, so every installment
                        ' repeats the same invoice billing data; if there is no fat table, the
                        ' access fails and the value is left blank.
                        Try : Faturamento.nFat = Ds.Tables("fat").Rows(0)("nFat").ToString : Catch ex As Exception : Faturamento.nFat = "" : End Try
                        Try : Faturamento.vOrig = Replace(Ds.Tables("fat").Rows(0)("vOrig").ToString, ".", ",") : Catch ex As Exception : Faturamento.vOrig = "" : End Try
                        Try : Faturamento.vDesc = Replace(Ds.Tables("fat").Rows(0)("vDesc").ToString, ".", ",") : Catch ex As Exception : Faturamento.vDesc = "" : End Try
                        Try : Faturamento.vLiq = Replace(Ds.Tables("fat").Rows(0)("vLiq").ToString, ".", ",") : Catch ex As Exception : Faturamento.vLiq = "" : End Try

                        BsNfe.DataMember = "dup"

                        Try : Faturamento.nDup = (BsNfe.Current)("nDup").ToString : Catch ex As Exception : Faturamento.nDup = "" : End Try
                        ' CDate parses the XML date text and CStr formats it with the current
                        ' culture's date format; text that cannot be parsed leaves dVenc empty.
                        Try : Faturamento.dVenc = CStr(CDate((BsNfe.Current)("dVenc").ToString)) : Catch ex As Exception : Faturamento.dVenc = "" : End Try
                        Try : Faturamento.vDup = Replace((BsNfe.Current)("vDup").ToString, ".", ",") : Catch ex As Exception : Faturamento.vDup = "" : End Try

                        ' Copia os dados para a lista
                        listaFaturamento.Add(New cls_cobranca_nfe With {.nFat = Faturamento.nFat,
                                                                        .vOrig = Faturamento.vOrig,
                                                                        .vDesc = Faturamento.vDesc,
                                                                        .vLiq = Faturamento.vLiq,
                                                                        .nDup = Faturamento.nDup,
                                                                        .dVenc = Faturamento.dVenc,
                                                                        .vDup = Faturamento.vDup})
                        ' MoveNext makes Current the next dup row for the following iteration.
                        Try
                            BsNfe.MoveNext()
                        Catch ex As Exception
                            Throw New Exception(ex.Message)
                        End Try

                    Catch ex As Exception
                        Throw New Exception(ex.Message)
                    End Try

                Next

            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try

            ' Reaching this point means every dup row was copied into listaFaturamento.
            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

#End Region

End Class
