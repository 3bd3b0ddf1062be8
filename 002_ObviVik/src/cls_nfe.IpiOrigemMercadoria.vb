' Builds tax data for NF-e items from database rows. A product's IPI record is read from
' gw_nota_ipi and turned into either a taxed (IPITrib) or a non-taxed (IPINT) IPI group, which is
' stored in the shared impostoGeral object rather than returned. A product's stored origin text is
' mapped to the library's OrigemMercadoria enum, and the NFC-e consultation URL is resolved from
' the NFeConfig environment and state. Failures return False and leave their message in the shared
' _ocorrencia field, so callers should read that field after a False result. ObterImpostoIPI
' relies on _idLojaCadastro, _numeroControle and impostoGeral being assigned before it is called.
Imports ObviVik.mdlfuncoesgerais
Imports System.Security.Cryptography.X509Certificates
Imports ACBrNFeLib
Imports DevExpress.XtraEditors
Imports NFe

Partial Public Class cls_nfe

    ''' <summary>
    ''' Returns True only when an IPI row exists and its grupo_ipi text matches one of the fourteen
    ''' listed values. The real output is the IPI group written to impostoGeral.IPI.
    ''' </summary>
    Private Function ObterImpostoIPI(codigoProduto As Double) As Boolean
        Try
            Dim impostoIpi As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.IPI
            Dim ipiNT As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.IPINT
            Dim impostoTributado As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.IPITrib

            Dim dtIPI As New DataTable

            ' The row is filtered by store, control number and product code, and only the first
            ' returned row is used. The Double product code is turned into text by the string
            ' concatenation.
            dtIPI = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_ipi where excluido=0 " & _
                                                            "and idloja='" & _idLojaCadastro & "' " & _
                                                            "and numero_controle='" & _numeroControle & "' " & _
                                                            "and codigo_produto='" & codigoProduto & "'", 1)
            If dtIPI.Rows.Count > 0 Then
                Dim grupoIPI As Object = dtIPI.Rows(0)("grupo_ipi")
                ' Each comparison is against the whole text, accents included. A row holding only
                ' "50", or a differently worded description, matches neither branch and ends in
                ' the error branch.
                If grupoIPI = "00=Entrada com recuperação de crédito" Or _
                               grupoIPI = "49=Outras entradas" Or _
                               grupoIPI = "50=Saída tributada" Or _
                               grupoIPI = "99=Outras saídas" Then


                    'NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI
                    With impostoTributado
                        ' The CST comes from the first two characters of grupo_ipi. For example,
                        ' "50=Saída tributada" gives "50", which maps to ipi50.
                        Select Case Mid(dtIPI.Rows(0)("grupo_ipi"), 1, 2)
                            Case "00"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi00
                            Case "49"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi49
                            Case "50"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi50
                            Case "99"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi99
                        End Select
                        ' Base, rate and value are copied straight from the row. A DBNull in any
                        ' of them makes the conversion throw, which the Catch reports.
                        .vBC = dtIPI.Rows(0)("vBC")
                        .pIPI = dtIPI.Rows(0)("pIPI")
                        .vIPI = dtIPI.Rows(0)("vIPI")
                    End With

                    ' cEnq falls back to 0 when the column is not numeric, for example when it is
                    ' empty. IIf evaluates both arguments before choosing.
                    impostoIpi.cEnq = IIf(IsNumeric(dtIPI.Rows(0)("cEnq")) = True, dtIPI.Rows(0)("cEnq"), 0)
                    ' clEnq, CNPJProd and cSelo are set only when non-empty, so blank columns
                    ' leave those properties unassigned.
                    If dtIPI.Rows(0)("clEnq") <> "" Then
                        impostoIpi.clEnq = dtIPI.Rows(0)("clEnq")
                    End If
                    If dtIPI.Rows(0)("CNPJProd") <> "" Then
                        impostoIpi.CNPJProd = dtIPI.Rows(0)("CNPJProd")
                    End If
                    If dtIPI.Rows(0)("cSelo") <> "" Then
                        impostoIpi.cSelo = dtIPI.Rows(0)("cSelo")
                    End If
                    ' qSelo is set only when the column is numeric.
                    If IsNumeric(dtIPI.Rows(0)("qSelo")) = True Then
                        impostoIpi.qSelo = dtIPI.Rows(0)("qSelo")
                    End If
                    ' The taxed group becomes the IPI type, and the whole IPI object then replaces
                    ' impostoGeral.IPI.
                    impostoIpi.TipoIPI = impostoTributado

                    impostoGeral.IPI = impostoIpi

                ElseIf grupoIPI = "01=Entrada tributada com alíquota zero" Or _
                    grupoIPI = "02=Entrada isenta" Or _
                    grupoIPI = "03=Entrada não-tributada" Or _
                    grupoIPI = "04=Entrada imune" Or _
                    grupoIPI = "05=Entrada com suspensão" Or _
                    grupoIPI = "51=Saída tributada com alíquota zero" Or _
                    grupoIPI = "52=Saída isenta" Or _
                    grupoIPI = "53=Saída não-tributada" Or _
                    grupoIPI = "54=Saída imune" Or _
                    grupoIPI = "55=Saída com suspensão" Then

                    'NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI
                    With ipiNT
                        ' Unlike the taxed branch, this CST is read from the separate CST column,
                        ' not from grupo_ipi. If that column holds none of the ten codes, .CST
                        ' keeps its default value.
                        Select Case dtIPI.Rows(0)("CST")
                            Case "01"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi01
                            Case "02"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi02
                            Case "03"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi03
                            Case "04"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi04
                            Case "05"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi05
                            Case "51"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi51
                            Case "52"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi52
                            Case "53"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi53
                            Case "54"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi54
                            Case "55"
                                .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTIPI.ipi55
                        End Select
                    End With

                    impostoIpi.TipoIPI = ipiNT
                    ' Only cEnq and the CST are filled for non-taxed IPI, using the same fallback
                    ' to 0 as the taxed branch.
                    impostoIpi.cEnq = IIf(IsNumeric(dtIPI.Rows(0)("cEnq")) = True, dtIPI.Rows(0)("cEnq"), 0)
                    impostoGeral.IPI = impostoIpi


                Else
                    ' The group text matched none of the accepted values, so no IPI group is
                    ' written.
                    _ocorrencia = "Não foi possível selecionar o grupo do IPI,operação cancelada!"
                    ObterImpostoIPI = False
                    Exit Function
                End If

            Else
                ' No IPI row exists for this store, control number and product. The function
                ' returns False without touching impostoGeral.
                _ocorrencia = "Não foi possível selecionar o PIS,operação cancelada!"
                ObterImpostoIPI = False
                Exit Function
            End If


            ' Reached only after one of the two branches has assigned impostoGeral.IPI.
            ObterImpostoIPI = True

        Catch ex As Exception
            ' Any exception, such as a failed query or a failed conversion, is reported through
            ' _ocorrencia with a False result.
            _ocorrencia = ex.Message
            ObterImpostoIPI = False
        End Try
    End Function

    ''' <summary>
    ''' Maps the product's origem_produto text to the origin enum. For example,
    ''' "2-Estrangeira-Adquirida no mercado interno" yields OmEstrangeiraAdquiridaBrasil.
    ''' </summary>
    Public Function ObterOrigemMercadoria(codigoProduto As Double) As NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria
        Try

            Dim dtOrigem As New DataTable

            dtOrigem = RealizaConecaoMysqlDinamicaDataTable("select origem_produto from gw_produto where excluido=0 " & _
                                                        "and idloja='" & _idLojaCadastro & "' " & _
                                                        "and codigo='" & codigoProduto & "'", 1)

            If dtOrigem.Rows.Count > 0 Then
                Dim origemProduto As Object = dtOrigem.Rows(0)("origem_produto")

                ' Each branch compares the full stored text exactly, so a shortened text such as
                ' "0" goes to the final Else.
                If origemProduto = "0-Nacional" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacional

                ElseIf origemProduto = "1-Estrangeira-Importação direta" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmEstrangeiraImportacaoDireta

                ElseIf origemProduto = "2-Estrangeira-Adquirida no mercado interno" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmEstrangeiraAdquiridaBrasil

                ElseIf origemProduto = "3-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% e inferior ou igual a 70%" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacionalConteudoImportacaoSuperior40

                ElseIf origemProduto = "4-Nacional, cuja produção tenha sido feita em conformidade com os processos produtivos básicos de que tratam as legislações citadas nos Ajustes" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacionalProcessosBasicos

                ElseIf origemProduto = "5-Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40%" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacionalConteudoImportacaoInferiorIgual40

                ElseIf origemProduto = "6-Estrangeira - Importação direta, sem similar nacional, constante em lista da CAMEX e gás natural" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmEstrangeiraImportacaoDiretaSemSimilar

                ElseIf origemProduto = "7-Estrangeira - Adquirida no mercado interno, sem similar nacional, constante lista CAMEX e gás natural" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmEstrangeiraAdquiridaBrasilSemSimilar

                ElseIf origemProduto = "8-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%" Then
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacionalConteudoImportacaoSuperior70
                Else
                    ' Unrecognised origin text falls back to OmNacional.
                    ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacional
                End If

            Else
                ' A missing or deleted product also yields OmNacional.
                ObterOrigemMercadoria = Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.OrigemMercadoria.OmNacional
            End If

        Catch ex As Exception
            ' On an exception no result is assigned, so the function returns the enum's default
            ' value and the message stays in _ocorrencia.
            _ocorrencia = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Stores the NFC-e consultation URL in urlConsulta and reports success as a Boolean, with any
    ''' error message left in _ocorrencia.
    ''' </summary>
    Public Function ObterUrl() As Boolean
        Try
            ' The URL depends on the environment type and state code in NFeConfig, so NFeConfig
            ' must be set before this call.
            urlConsulta = NFe.Impressao.NFCe.EnderecadorDanfeNfce.ObterUrl(NFeConfig.tpAmb, NFeConfig.cUF, NFe.Impressao.TipoUrlDanfeNfce.UrlConsulta)
            ObterUrl = True
        Catch ex As Exception
            _ocorrencia = ex.Message
            ObterUrl = False
        End Try
    End Function
End Class
