' Builds the ICMS (state tax) group for one product line of an NF-e from a row stored in
' gw_nota_icms, keyed by store, control number and product code, skipping rows marked excluido. It
' picks the tax situation by matching the text in grupo_icms, fills the matching library object
' from columns prefixed with that code, wraps it in an ICMS object and stores it in
' impostoGeral.ICMS, a field shared by the partial class. Failures are reported as a False return
' with a message in _ocorrencia, never as a thrown exception. Before calling, _idLojaCadastro,
' _numeroControle and impostoGeral must be set, and impostoGeral.ICMS is meaningful only after a
' True return.
Imports NFe.Utils
Imports NFe.Classes
Imports NFe.Servicos
Imports System.Data
Imports System.Windows.Forms
Imports ObviVik.cls_nfe
Imports NFe.Impressao.Fortes
Imports System.Security.Cryptography.X509Certificates
Imports ACBrNFe
Imports NFe
Imports MySql.Data.MySqlClient
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Identificacao
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual

Partial Public Class cls_nfe


    'metodo para obter imposto icms do produto
    Private Function ObterImpostoICMS(ByVal codigoProduto As Double) As Boolean
        ' Every exception from here down is caught and turned into False plus the exception text.
        ' This includes a failed query, a missing column, or a DBNull or non-numeric value that
        ' cannot be converted.
        Try
            ' This empty table is only a placeholder, because the query result replaces it before
            ' any use.
            Dim dadosIcms As New DataTable()
            Dim impostoIcmsProduto As ICMS
            ' One object per group is created up front, but only the one the Select Case chooses
            ' is used. ICMS40 serves CST 40, 41 and 50. ICMSSN102 serves CSOSN 102, 103, 300 and
            ' 400. ICMSSN202 serves 202 and 203.
            Dim icms00 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS00()
            Dim icms10 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS10()
            Dim icms20 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS20()
            Dim icms30 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS30()
            Dim icms40 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS40()
            Dim icms51 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS51()
            Dim icms60 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS60()
            Dim icms70 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS70()
            Dim icms90 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS90()
            Dim icms101 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN101()
            Dim icms102 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN102()
            Dim icms201 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN201()
            Dim icms202 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN202()
            Dim icms500 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN500()
            Dim icms900 As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN900()
            ' A single wrapper is used. Whichever branch runs sets its TipoICMS to that branch's
            ' group object and then publishes it.
            impostoIcmsProduto = New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS


            ' The store id and control number are escaped with MySqlHelper.EscapeString. The
            ' Double product code is turned into text by concatenation. Only Rows(0) is read
            ' below, so any further matching rows are ignored.
            dadosIcms = RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_icms where excluido=0 and idloja='" & MySqlHelper.EscapeString(CStr(_idLojaCadastro)) & "' and numero_controle='" & MySqlHelper.EscapeString(CStr(_numeroControle)) & "' and codigo_produto='" & codigoProduto & "'", 1)

            ' When no row matches, the method sets a message and returns False, and
            ' impostoGeral.ICMS keeps whatever it held before.
            If dadosIcms.Rows.Count > 0 Then

                ' The match is on the whole stored description, accents and punctuation included.
                ' A row whose text differs in any character falls through to Case Else.
                Select Case dadosIcms.Rows(0)("grupo_icms")

                    ' CST 90 sets only origin and CST, and no base or rate columns are read.
                    Case "90=Outros"

                        With icms90
                            .CST = Csticms.Cst90
                            ' The origin column goes through CInt and is then cast to
                            ' OrigemMercadoria. For example, a stored "0" becomes 0, the enum
                            ' member with value 0. A DBNull value throws and ends in the Catch.
                            .orig = CType(CInt(dadosIcms.Rows(0)("90_orig")), OrigemMercadoria)

                        End With
                        impostoIcmsProduto.TipoICMS = icms90

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária"

                        With icms70
                            .orig = CType(CInt(dadosIcms.Rows(0)("70_orig")), OrigemMercadoria)
                            .CST = Csticms.Cst70
                            ' Assigning Nothing to an enum property stores that enum's default
                            ' value, the member equal to zero.
                            .modBC = Nothing
                            ' These fields take the column objects through implicit conversion. A
                            ' DBNull in any of these 70_ columns throws, and the method returns
                            ' False.
                            .pRedBC = dadosIcms.Rows(0)("70_pRedBC")
                            .vBC = dadosIcms.Rows(0)("70_vBC")
                            .pICMS = dadosIcms.Rows(0)("70_pICMS")
                            .vICMS = dadosIcms.Rows(0)("70_vICMS")
                            .modBCST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcmsSt.MargemValorAgregado
                            .pMVAST = dadosIcms.Rows(0)("70_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("70_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("70_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("70_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("70_vICMSST")
                            ' The relief fields are filled only when the motive column holds a
                            ' number. Otherwise motDesICMS and vICMSDeson stay at their defaults,
                            ' and a blank motive does not abort the note.
                            If IsNumeric(dadosIcms.Rows(0)("70_motDesICMS")) Then
                                .motDesICMS = ObterMotivoDesoneracao(dadosIcms.Rows(0)("70_motDesICMS"))
                                .vICMSDeson = dadosIcms.Rows(0)("70_vICMSDeson")
                            End If
                        End With

                        impostoIcmsProduto.TipoICMS = icms70

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "60=ICMS cobrado anteriormente por substituição tributária"

                        With icms60
                            .CST = Csticms.Cst60
                            .orig = CType(CInt(dadosIcms.Rows(0)("60_orig")), OrigemMercadoria)
                        End With

                        impostoIcmsProduto.TipoICMS = icms60

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "51=Diferimento"

                        With icms51
                            .CST = Csticms.Cst51
                            .orig = CType(CInt(dadosIcms.Rows(0)("51_orig")), OrigemMercadoria)
                            ' The base mode is fixed to ValorOperacao here, while the base value
                            ' comes from the shared unprefixed vBC column rather than a 51_
                            ' column.
                            .modBC = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcms.ValorOperacao
                            .pRedBC = dadosIcms.Rows(0)("51_pRedBC")
                            .vBC = dadosIcms.Rows(0)("vBC")
                            .pICMS = dadosIcms.Rows(0)("51_pICMS")
                            .vICMSOp = dadosIcms.Rows(0)("51_vICMSOp")
                            .pDif = dadosIcms.Rows(0)("51_pDif")
                            .vICMSDif = dadosIcms.Rows(0)("51_vICMSDif")
                            .vICMS = dadosIcms.Rows(0)("51_vICMS")
                        End With

                        impostoIcmsProduto.TipoICMS = icms51

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "50=Suspensão"

                        ' CST 50 reuses the ICMS40 class. Only the CST value tells it apart from
                        ' 40 and 41, and each of these three branches also reads its own prefixed
                        ' origin column.
                        With icms40
                            .orig = CType(CInt(dadosIcms.Rows(0)("50_orig")), OrigemMercadoria)
                            .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.Cst50
                        End With

                        impostoIcmsProduto.TipoICMS = icms40

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "41=Não tributada"

                        ' CST 41 takes the same path as 50 with its own origin column, so only
                        ' origin and CST are emitted.
                        With icms40
                            .orig = CType(CInt(dadosIcms.Rows(0)("41_orig")), OrigemMercadoria)
                            .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.Cst41
                        End With

                        impostoIcmsProduto.TipoICMS = icms40

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "40=Isenta"

                        ' CST 40 differs from 41 and 50 only in the CST value and the column read
                        ' for origin.
                        With icms40
                            .orig = CType(CInt(dadosIcms.Rows(0)("40_orig")), OrigemMercadoria)
                            .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.Cst40
                        End With

                        impostoIcmsProduto.TipoICMS = icms40

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária"

                        With icms30
                            .orig = CType(CInt(dadosIcms.Rows(0)("30_orig")), OrigemMercadoria)
                            .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.Cst30
                            ' The ST base mode receives the enum default here, unlike CST 10 and
                            ' 70, which set MargemValorAgregado explicitly.
                            .modBCST = Nothing
                            .pMVAST = dadosIcms.Rows(0)("30_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("30_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("30_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("30_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("30_vICMSST")
                            .vICMSDeson = dadosIcms.Rows(0)("30_vICMSDeson")
                            ' Unlike CST 70, the motive is converted with no IsNumeric check, so a
                            ' blank or non-numeric 30_motDesICMS decides the outcome inside
                            ' ObterMotivoDesoneracao or makes the method return False.
                            .motDesICMS = ObterMotivoDesoneracao(dadosIcms.Rows(0)("30_motDesICMS"))
                        End With

                        impostoIcmsProduto.TipoICMS = icms30

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "20=Com redução de base de cálculo"

                        ' CST 20 reads its rate, tax value and reduction from 20_ columns, but the
                        ' base from the shared vBC column.
                        With icms20

                            .orig = CType(CInt(dadosIcms.Rows(0)("20_orig")), OrigemMercadoria)
                            .CST = Csticms.Cst20
                            .pRedBC = dadosIcms.Rows(0)("20_pRedBC")
                            .pICMS = dadosIcms.Rows(0)("20_pICMS")
                            .vICMS = dadosIcms.Rows(0)("20_vICMS")
                            .vBC = dadosIcms.Rows(0)("vBC")
                            .modBC = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcms.ValorOperacao
                            ' As in CST 30, the relief motive is passed on unconditionally, so
                            ' this branch needs 20_motDesICMS and 20_vICMSDeson to be filled.
                            .motDesICMS = ObterMotivoDesoneracao(dadosIcms.Rows(0)("20_motDesICMS"))
                            .vICMSDeson = dadosIcms.Rows(0)("20_vICMSDeson")

                        End With

                        impostoIcmsProduto.TipoICMS = icms20

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "10=Tributada e com cobrança do ICMS por substituição tributária"

                        ' CST 10 combines the own-tax fields on the operation value with ST fields
                        ' on a value-added margin. All values come precomputed from the row, and
                        ' none is recalculated here.
                        With icms10
                            .orig = CType(CInt(dadosIcms.Rows(0)("10_orig")), OrigemMercadoria)
                            .CST = Csticms.Cst10
                            .modBC = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcms.ValorOperacao
                            .vBC = dadosIcms.Rows(0)("vBC")
                            .pICMS = dadosIcms.Rows(0)("10_pICMS")
                            .vICMS = dadosIcms.Rows(0)("10_vICMS")
                            .modBCST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcmsSt.MargemValorAgregado
                            .pMVAST = dadosIcms.Rows(0)("10_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("10_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("10_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("10_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("10_vICMSST")
                        End With

                        impostoIcmsProduto.TipoICMS = icms10

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "00=Tributada integralmente"

                        ' CST 00 is the simplest taxed case, with origin, rate, shared base vBC
                        ' and tax value taken as stored.
                        With icms00
                            .CST = Csticms.Cst00
                            .orig = CType(CInt(dadosIcms.Rows(0)("00_orig")), OrigemMercadoria)
                            .pICMS = dadosIcms.Rows(0)("00_pICMS")
                            .vBC = dadosIcms.Rows(0)("vBC")
                            .vICMS = dadosIcms.Rows(0)("00_vICMS").ToString
                            .modBC = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.DeterminacaoBaseIcms.ValorOperacao
                        End With

                        impostoIcmsProduto.TipoICMS = icms00

                        impostoGeral.ICMS = impostoIcmsProduto

                    ' The Simples Nacional branches fill CSOSN instead of CST. For 101, 102, 103,
                    ' 300, 400, 500 and 900, origin comes from ObterOrigemMercadoria with the
                    ' row's codigo_produto instead of a prefixed column.
                    Case "101=Tributada pelo Simples Nacional com permissão de crédito"

                        With icms101
                            .CSOSN = Csosnicms.SN101
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                            ' The credit rate and credit value are copied as stored, and no check
                            ' ties one to the other.
                            .pCredSN = dadosIcms.Rows(0)("101_pCredSN")
                            .vCredICMSSN = dadosIcms.Rows(0)("101_vCredICMSSN")
                        End With

                        impostoIcmsProduto.TipoICMS = icms101

                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "102=Tributada pelo Simples Nacional sem permissão de crédito"

                        With icms102
                            .CSOSN = Csosnicms.SN102
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With

                        impostoIcmsProduto.TipoICMS = icms102

                        impostoGeral.ICMS = impostoIcmsProduto

                    ' CSOSN 103 reuses the ICMSSN102 object, and only the CSOSN value sets it
                    ' apart from 102.
                    Case "103=Isenção do ICMS no Simples Nacional para faixa de receita bruta"

                        With icms102
                            .CSOSN = Csosnicms.SN103
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With

                        impostoIcmsProduto.TipoICMS = icms102

                        impostoGeral.ICMS = impostoIcmsProduto

                    ' CSOSN 201 sets the ST fields and the credit fields, with the ST base mode
                    ' left at the enum default, as in 202 and 203.
                    Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"

                        With icms201
                            .orig = CType(CInt(dadosIcms.Rows(0)("201_orig")), OrigemMercadoria)
                            .CSOSN = Csosnicms.SN201
                            .modBCST = Nothing
                            .pMVAST = dadosIcms.Rows(0)("201_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("201_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("201_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("201_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("201_vICMSST")
                            .pCredSN = dadosIcms.Rows(0)("201_pCredSN")
                            .vCredICMSSN = dadosIcms.Rows(0)("201_vCredICMSSN")
                        End With

                        impostoIcmsProduto.TipoICMS = icms201
                        impostoGeral.ICMS = impostoIcmsProduto


                    ' CSOSN 202 carries the same ST fields as 201 but no credit fields.
                    Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                        With icms202
                            .orig = CType(CInt(dadosIcms.Rows(0)("202_orig")), OrigemMercadoria)
                            .CSOSN = Csosnicms.SN202
                            .modBCST = Nothing
                            .pMVAST = dadosIcms.Rows(0)("202_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("202_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("202_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("202_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("202_vICMSST")
                        End With
                        impostoIcmsProduto.TipoICMS = icms202
                        impostoGeral.ICMS = impostoIcmsProduto

                    ' This label separates the code with "203-" instead of "=", so the stored text
                    ' must use exactly this form to reach the branch.
                    Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"
                        With icms202
                            .orig = CType(CInt(dadosIcms.Rows(0)("203_orig")), OrigemMercadoria)
                            .CSOSN = Csosnicms.SN203
                            .modBCST = Nothing
                            .pMVAST = dadosIcms.Rows(0)("203_pMVAST")
                            .pRedBCST = dadosIcms.Rows(0)("203_pRedBCST")
                            .vBCST = dadosIcms.Rows(0)("203_vBCST")
                            .pICMSST = dadosIcms.Rows(0)("203_pICMSST")
                            .vICMSST = dadosIcms.Rows(0)("203_vICMSST")
                        End With
                        impostoIcmsProduto.TipoICMS = icms202
                        impostoGeral.ICMS = impostoIcmsProduto

                    ' CSOSN 300 and 400 reuse ICMSSN102, with only CSOSN and origin set.
                    Case "300=Imune"
                        With icms102
                            .CSOSN = Csosnicms.SN300
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With
                        impostoIcmsProduto.TipoICMS = icms102
                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "400=Não tributada pelo Simples Nacional"
                        With icms102
                            .CSOSN = Csosnicms.SN400
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With
                        impostoIcmsProduto.TipoICMS = icms102
                        impostoGeral.ICMS = impostoIcmsProduto

                    ' CSOSN 500 fills only CSOSN and origin, and no retained-ST values are read
                    ' from the row.
                    Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"
                        With icms500
                            .CSOSN = Csosnicms.SN500
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With
                        impostoIcmsProduto.TipoICMS = icms500
                        impostoGeral.ICMS = impostoIcmsProduto

                    ' CSOSN 900 fills only CSOSN and origin. Any other amounts for it are not
                    ' emitted by this method.
                    Case "900=Outros"
                        With icms900
                            .CSOSN = Csosnicms.SN900
                            .orig = ObterOrigemMercadoria(dadosIcms.Rows(0)("codigo_produto"))
                        End With
                        impostoIcmsProduto.TipoICMS = icms900
                        impostoGeral.ICMS = impostoIcmsProduto

                    Case "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição"
                    Case "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária"
                    Case "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"

                    ' Any other description leaves impostoGeral.ICMS untouched and reports the
                    ' group as not handled.
                    Case Else
                        _ocorrencia = "Grupo Icms não programado!"
                        Return False

                End Select

            Else

                _ocorrencia = "Não foi possível selecionar o imposto ICMS,operação cancelada!"
                Return False

            End If

            ' True is reached only after one of the branches has assigned impostoGeral.ICMS.
            Return True

        Catch ex As Exception
            ' The exception message replaces any earlier _ocorrencia text, so callers see the raw
            ' cause, for example a failed cast of a column.
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function


End Class
