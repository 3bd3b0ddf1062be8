' Builds the COFINS tax group of one NF-e item from a stored database row and places it in the
' shared impostoGeral object. ObterImpostoCOFINS reads the first non-deleted gw_nota_cofins row
' for the current store, control number and product. It matches the full text of grupo_cofins to
' pick one of four library shapes: by rate, by quantity, not taxed, or other. It then sets the CST
' from the two-digit prefix and wraps the result in a COFINS object. Success is reported as True;
' on failure it returns False and leaves a message in _ocorrencia.
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Identificacao
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos
Imports NFe.Classes.Informacoes.Total
Imports NFe.Classes.Informacoes.Cobranca
Imports NFe.Classes.Informacoes.Cobranca.Duplicata
Imports NFe.Classes.Informacoes.Pagamento
Imports NFe.Classes.Informacoes.Destinatario
Imports NFe.Classes.Informacoes.Transporte
Imports NFe.Utils
Imports NFe.Utils.NFe
Imports NFe.Utils.Tipos
Imports NFe.Utils.ConsultaCadastro
Imports NFe.Utils.InutilizacaoNumero
Imports NFe.Utils.ConsultaProtocolo
Imports NFe.Utils.ConsultaReciboLote
Imports NFe.Utils.Email
Imports System.Net.Mail
Imports System.Xml.XPath
Imports NFe.Utils.ValidarXML
Imports System.Windows.Forms

Partial Public Class cls_nfe

#Region "IMPOSTOS"

#Region "COFINS"
    ''' <summary>
    ''' Returns True once impostoGeral.COFINS has been assigned for codigoProduto. _idLojaCadastro
    ''' and _numeroControle must already be set on the instance, because they scope the query. On
    ''' False, impostoGeral.COFINS is left as it was and _ocorrencia holds the reason.
    ''' </summary>
    Private Function ObterImpostoCOFINS(ByVal codigoProduto As Double) As Boolean
        ' Any exception, including a failed conversion of a column value to a numeric property,
        ' ends in the Catch block as False rather than propagating to the caller.
        Try
            ' tcofins is the wrapper that is stored, and its TipoCOFINS receives whichever of the
            ' four specific objects below ends up filled in.
            Dim tcofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINS
            ' All four candidate shapes are created up front, but only the one matching the group
            ' is filled and attached; the others are discarded.
            Dim tcofinsaliq As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSAliq
            Dim tcofinsQtde As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSQtde
            Dim tcofinsnt As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSNT
            Dim tcofinsout As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSOutr

            Dim dadosCofins As New DataTable
            ' The filters are built by string concatenation. Only rows with excluido=0 for this
            ' store, control number and product are considered.
            dadosCofins = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_cofins where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & codigoProduto & "'", 1)
            ' With no matching row, nothing is assigned and the method fails with the message at
            ' the Else branch below.
            If dadosCofins.Rows.Count > 0 Then
                Dim cofinsTipoUniversal As NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.COFINSBasico
                Dim grupocofins As Object

                ' Only the first row is read, so if duplicate rows exist for the same product, the
                ' rest are ignored. The value is kept as Object and compared as text in the checks
                ' that follow.
                grupocofins = dadosCofins.Rows(0).Item("grupo_cofins")

                ' Each comparison is against the complete description string, not just the code. A
                ' value such as "01" alone, or text with different spacing or accents, matches no
                ' branch and eventually falls to the final Else.
                If Not grupocofins = "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))" And
                    Not grupocofins = "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))" Then
                    ' Anything other than codes 01 and 02 skips the rate-based block and continues
                    ' at the label further down.
                    GoTo analisaCOFINSNT
                End If

                'Cofins Aliquota
                With tcofinsaliq
                    ' Mid takes the first two characters, so "02=Operação Tributável ..." gives
                    ' "02" and CST 02. Only 01 and 02 can reach this point because of the check
                    ' above.
                    Select Case Mid(dadosCofins.Rows(0).Item("grupo_cofins"), 1, 2)
                        Case "01"
                            .CST = Federal.Tipos.CSTCOFINS.cst01
                        Case "02"
                            .CST = Federal.Tipos.CSTCOFINS.cst02
                    End Select
                    ' For rate-based groups, the rate, base and amount are copied straight from
                    ' the row and are not recalculated here.
                    .pCOFINS = dadosCofins.Rows(0).Item("pCOFINS")
                    .vBC = dadosCofins.Rows(0).Item("vBC")
                    .vCOFINS = dadosCofins.Rows(0).Item("vCOFINS")
                End With
                'Adicionando no objeto de Retorno
                cofinsTipoUniversal = tcofinsaliq
                ' The specific object is assigned through the COFINSBasico variable because
                ' TipoCOFINS holds the common base type.
                tcofins.TipoCOFINS = cofinsTipoUniversal
                ' Writing to impostoGeral is the actual result of the method; the return value
                ' only signals success.
                impostoGeral.COFINS = tcofins
                ' Jumping to fimSucesso keeps the rate-based path from falling into the label
                ' section below, which would otherwise test the same group text again.
                GoTo fimSucesso
' Reached only by the GoTo above. It handles code 03, the not-taxed codes 04 to 09 and the "other"
' codes, each by full-string match.
analisaCOFINSNT:    If grupocofins = "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)" Then
                    Dim Qtd As Double = dadosCofins.Rows(0).Item("qtd")
                    Dim aliqCOFINS As Double = dadosCofins.Rows(0).Item("pCOFINS")
                    ' Unlike the other branches, the amount is computed here instead of read from
                    ' a vCOFINS column. For example, qtd 10 and pCOFINS 0.5 give vCOFINS 5.
                    Dim totCOFINS As Double = Qtd * aliqCOFINS

                    'Cofins Qtde
                    With tcofinsQtde
                        .CST = Federal.Tipos.CSTCOFINS.cst03
                        ' qtd and pCOFINS are read from the row a second time, so the quantity
                        ' base and rate sent out match the values used for totCOFINS.
                        .qBCProd = dadosCofins.Rows(0).Item("qtd")
                        .vAliqProd = dadosCofins.Rows(0).Item("pCOFINS")
                        .vCOFINS = totCOFINS
                    End With
                    'Adicionando no objeto de Retorno
                    cofinsTipoUniversal = tcofinsQtde
                    tcofins.TipoCOFINS = cofinsTipoUniversal
                    impostoGeral.COFINS = tcofins
                ElseIf grupocofins = "04=Operação Tributável (tributação monofásica (alíquota zero))" Or
                            grupocofins = "05=Operação Tributável (Substituição Tributária)" Or
                            grupocofins = "06=Operação Tributável (alíquota zero)" Or
                            grupocofins = "07=Operação Isenta da Contribuição" Or
                            grupocofins = "08=Operação Sem Incidência da Contribuição" Or
                            grupocofins = "09=Operação com Suspensão da Contribuição" Then
                    'Cofins NT
                    With tcofinsnt
                        ' The not-taxed shape receives only a CST; no base, rate or amount is read
                        ' from the row for codes 04 to 09.
                        Select Case Mid(dadosCofins.Rows(0).Item("grupo_cofins"), 1, 2)
                            Case "04"
                                .CST = Federal.Tipos.CSTCOFINS.cst04
                            Case "05"
                                .CST = Federal.Tipos.CSTCOFINS.cst05
                            Case "06"
                                .CST = Federal.Tipos.CSTCOFINS.cst06
                            Case "07"
                                .CST = Federal.Tipos.CSTCOFINS.cst07
                            Case "08"
                                .CST = Federal.Tipos.CSTCOFINS.cst08
                            Case "09"
                                .CST = Federal.Tipos.CSTCOFINS.cst09
                        End Select
                    End With
                    'Adicionando no objeto de Retorno
                    cofinsTipoUniversal = tcofinsnt
                    tcofins.TipoCOFINS = cofinsTipoUniversal
                    ' After this assignment, control leaves the If chain and reaches fimSucesso,
                    ' which returns True.
                    impostoGeral.COFINS = tcofins

                ElseIf grupocofins = "49=Outras Operações de Saída" Or
                      grupocofins = "50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno" Or
                      grupocofins = "51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno" Or
                      grupocofins = "52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação" Or
                      grupocofins = "53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno" Or
                      grupocofins = "54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação" Or
                      grupocofins = "55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação" Or
                      grupocofins = "56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação" Or
                      grupocofins = "60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno" Or
                      grupocofins = "61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno" Or
                      grupocofins = "62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação" Or
                      grupocofins = "63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno" Or
                      grupocofins = "64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação" Or
                      grupocofins = "65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação" Or
                      grupocofins = "66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação" Or
                      grupocofins = "67=Crédito Presumido - Outras Operações" Or
                      grupocofins = "70=Operação de Aquisição sem Direito a Crédito" Or
                      grupocofins = "71=Operação de Aquisição com Isenção" Or
                      grupocofins = "72=Operação de Aquisição com Suspensão" Or
                      grupocofins = "73=Operação de Aquisição a Alíquota Zero" Or
                      grupocofins = "74=Operação de Aquisição; sem Incidência da Contribuição" Or
                      grupocofins = "75=Operação de Aquisição por Substituição Tributária" Or
                      grupocofins = "98=Outras Operações de Entrada" Or
                      grupocofins = "99=Outras Operações" Then

                    'Cofins Outr
                    With tcofinsout
                        ' As in the rate-based block, the CST comes from the two-digit prefix. The
                        ' Case list mirrors the full-text list in the ElseIf above, so a code
                        ' added to one list must also be added to the other.
                        Select Case Mid(dadosCofins.Rows(0).Item("grupo_cofins"), 1, 2)
                            Case "49"
                                .CST = Federal.Tipos.CSTCOFINS.cst49
                            Case "50"
                                .CST = Federal.Tipos.CSTCOFINS.cst50
                            Case "51"
                                .CST = Federal.Tipos.CSTCOFINS.cst51
                            Case "52"
                                .CST = Federal.Tipos.CSTCOFINS.cst52
                            Case "53"
                                .CST = Federal.Tipos.CSTCOFINS.cst53
                            Case "54"
                                .CST = Federal.Tipos.CSTCOFINS.cst54
                            Case "55"
                                .CST = Federal.Tipos.CSTCOFINS.cst55
                            Case "56"
                                .CST = Federal.Tipos.CSTCOFINS.cst56
                            Case "60"
                                .CST = Federal.Tipos.CSTCOFINS.cst60
                            Case "61"
                                .CST = Federal.Tipos.CSTCOFINS.cst61
                            Case "62"
                                .CST = Federal.Tipos.CSTCOFINS.cst62
                            Case "63"
                                .CST = Federal.Tipos.CSTCOFINS.cst63
                            Case "64"
                                .CST = Federal.Tipos.CSTCOFINS.cst64
                            Case "65"
                                .CST = Federal.Tipos.CSTCOFINS.cst65
                            Case "66"
                                .CST = Federal.Tipos.CSTCOFINS.cst66
                            Case "67"
                                .CST = Federal.Tipos.CSTCOFINS.cst67
                            Case "70"
                                .CST = Federal.Tipos.CSTCOFINS.cst70
                            Case "71"
                                .CST = Federal.Tipos.CSTCOFINS.cst71
                            Case "72"
                                .CST = Federal.Tipos.CSTCOFINS.cst72
                            Case "73"
                                .CST = Federal.Tipos.CSTCOFINS.cst73
                            Case "74"
                                .CST = Federal.Tipos.CSTCOFINS.cst74
                            Case "75"
                                .CST = Federal.Tipos.CSTCOFINS.cst75
                            Case "98"
                                .CST = Federal.Tipos.CSTCOFINS.cst98
                            Case "99"
                                .CST = Federal.Tipos.CSTCOFINS.cst99

                        End Select
                        ' The "other" shape takes rate, base and amount from the row exactly as
                        ' stored, just like codes 01 and 02.
                        .pCOFINS = dadosCofins.Rows(0).Item("pCOFINS")
                        .vBC = dadosCofins.Rows(0).Item("vBC")
                        .vCOFINS = dadosCofins.Rows(0).Item("vCOFINS")
                    End With

                    'Adicionando no objeto de Retorno
                    cofinsTipoUniversal = tcofinsout
                    tcofins.TipoCOFINS = cofinsTipoUniversal
                    impostoGeral.COFINS = tcofins

                Else
                    ' This branch is reached when a row exists but its grupo_cofins text matches
                    ' none of the listed descriptions.
                    _ocorrencia = "Não foi possível selecionar o grupo do pis,operação cancelada!"
                    Return False
                End If


            Else
                ' No matching row was found for this store, control number and product.
                _ocorrencia = "Não foi possível selecionar o PIS,operação cancelada!"
                Return False
            End If

fimSucesso:
            ' Reached either by the GoTo from the rate-based path or by falling through after the
            ' quantity, not-taxed or "other" branch has assigned impostoGeral.COFINS.
            Return True
        Catch ex As Exception
            ' The exception message replaces _ocorrencia so the caller can show why the COFINS
            ' group could not be built.
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
#End Region


#End Region


End Class
