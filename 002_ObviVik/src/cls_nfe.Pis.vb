' Loads a product's PIS tax data for the note being built and turns it into the NFe library's PIS
' object. ObterImpostoPIS queries gw_nota_pis by store, control number and product code, and
' builds one of four PIS variants from the text in grupo_pis. It sets the CST and the amounts on
' that variant and attaches it to impostoGeral.PIS. It relies on class fields set elsewhere:
' _idLojaCadastro and _numeroControle must hold the current note's keys before the call, and
' impostoGeral must already exist. Failures are reported through _ocorrencia and a False result
' rather than by throwing.
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports MySql.Data.MySqlClient
Imports ACBrNFe

Partial Public Class cls_nfe

#Region "CARREGA OBJETOS DE IMPOSTOS DO PRODUTO"
    ''' <summary>
    ''' Returns True only when a row was found, its group text was recognised and impostoGeral.PIS
    ''' was assigned. On any False result _ocorrencia holds the reason, and impostoGeral.PIS keeps
    ''' whatever value it had before.
    ''' </summary>
    Private Function ObterImpostoPIS(codigoProduto As Double) As Boolean

        Try
            Dim dt As New DataTable
            ' All four variants are built up front, but only the one matching the row's group is
            ' attached to pis.TipoPIS. The others are simply discarded.
            Dim pisAliq As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISAliq
            Dim pisQtde As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISQtde
            Dim pisNt As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISNT
            Dim pisOutr As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISOutr
            Dim pis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PIS
            ' Filters on excluido=0, so soft-deleted rows are ignored. The product code is a
            ' Double joined into the text with &, so 123 becomes '123'. If several rows match,
            ' only the first one (Rows(0)) is read below.
            dt = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_nota_pis where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & codigoProduto & "'", 1)
            If dt.Rows.Count > 0 Then

                'VERIFICAR GRUPO DE PIS**********************************************************************************
                Select Case dt.Rows(0).Item("grupo_pis")
                    ' The outer cases compare the full descriptive text, not just the code. A
                    ' stored value that differs in any character, such as spacing, accents or the
                    ' dash in the 52 option, falls to Case Else even if its first two digits are
                    ' valid.
                    Case "01=Operação Tributável (base de cálculo = valor da operação alíquota normal (cumulativo/não cumulativo))",
                    "02=Operação Tributável (base de cálculo = valor da operação (alíquota diferenciada))"
                        With pisAliq
                            ' Mid takes the first two characters, so '02=Operação...' gives '02'
                            ' and CST pis02. Because the outer case already matched one of the two
                            ' texts, one of these branches always applies.
                            Select Case Mid(dt.Rows(0).Item("grupo_pis"), 1, 2)
                                Case "01"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis01
                                Case "02"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis02
                            End Select
                            ' Rate, base and value are copied as stored; nothing is recalculated
                            ' here. Each Object is converted implicitly, so a DBNull or
                            ' non-numeric cell throws and ends in the Catch, returning False.
                            .pPIS = dt.Rows(0).Item("pPIS")
                            .vBC = dt.Rows(0).Item("vBC")
                            .vPIS = dt.Rows(0).Item("vPIS")
                        End With
                        ' The variant is set on the shared PIS wrapper, and the wrapper then
                        ' replaces any PIS already on impostoGeral. If impostoGeral is Nothing,
                        ' this line throws and the Catch reports it.
                        pis.TipoPIS = pisAliq
                        impostoGeral.PIS = pis
                    ' CST 03 is charged per unit sold rather than as a percentage of a base. So
                    ' the tax value is computed here instead of being read from the vPIS column.
                    Case "03=Operação Tributável (base de cálculo = quantidade vendida x alíquota por unidade de produto)"

                        Dim vBCProduto As Double
                        Dim vAliqProduto As Double
                        Dim vPisTotal As Double
                        vBCProduto = dt.Rows(0).Item("qtd")
                        vAliqProduto = dt.Rows(0).Item("pPIS")
                        ' Worked example: qtd 10 and pPIS 0.5 give vPIS 5.0. Here the pPIS column
                        ' is treated as an amount per unit, not a percentage.
                        vPisTotal = vBCProduto * vAliqProduto
                        With pisQtde
                            .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis03
                            ' Stored again from the row rather than from the local variables. The
                            ' values are the same, since both read the same cells.
                            .qBCProd = dt.Rows(0).Item("qtd")
                            .vAliqProd = dt.Rows(0).Item("pPIS")
                            .vPIS = vPisTotal
                        End With
                        pis.TipoPIS = pisQtde
                        impostoGeral.PIS = pis
                    Case "04=Operação Tributável (tributação monofásica (alíquota zero))",
                    "05=Operação Tributável (Substituição Tributária)",
                    "06=Operação Tributável (alíquota zero)",
                    "07=Operação Isenta da Contribuição",
                    "08=Operação Sem Incidência da Contribuição",
                    "09=Operação com Suspensão da Contribuição"
                        ' CSTs 04 to 09 carry no base, rate or value. Only the CST is set on the
                        ' PISNT object before it is attached.
                        With pisNt
                            ' The outer case guarantees the text starts with one of 04 to 09, so
                            ' exactly one CST branch is taken.
                            Select Case Mid(dt.Rows(0).Item("grupo_pis"), 1, 2)
                                Case "04"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis04
                                Case "05"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis05
                                Case "06"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis06
                                Case "07"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis07
                                Case "08"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis08
                                Case "09"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis09
                            End Select
                        End With
                        pis.TipoPIS = pisNt
                        impostoGeral.PIS = pis
                    Case "49=Outras Operações de Saída",
                    "50=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Tributada no Mercado Interno",
                    "51=Operação com Direito a Crédito - Vinculada Exclusivamente a Receita Não Tributada no Mercado Interno",
                    "52=Operação com Direito a Crédito – Vinculada Exclusivamente a Receita de Exportação",
                    "53=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno",
                    "54=Operação com Direito a Crédito - Vinculada a Receitas Tributadas no Mercado Interno e de Exportação",
                    "55=Operação com Direito a Crédito - Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação",
                    "56=Operação com Direito a Crédito - Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação",
                    "60=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Tributada no Mercado Interno",
                    "61=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita Não-Tributada no Mercado Interno",
                    "62=Crédito Presumido - Operação de Aquisição Vinculada Exclusivamente a Receita de Exportação",
                    "63=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno",
                    "64=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas no Mercado Interno e de Exportação",
                    "65=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Não-Tributadas no Mercado Interno e de Exportação",
                    "66=Crédito Presumido - Operação de Aquisição Vinculada a Receitas Tributadas e Não-Tributadas no Mercado Interno, e de Exportação",
                    "67=Crédito Presumido - Outras Operações",
                    "70=Operação de Aquisição sem Direito a Crédito",
                    "71=Operação de Aquisição com Isenção",
                    "72=Operação de Aquisição com Suspensão",
                    "73=Operação de Aquisição a Alíquota Zero",
                    "74=Operação de Aquisição; sem Incidência da Contribuição",
                    "75=Operação de Aquisição por Substituição Tributária",
                    "98=Outras Operações de Entrada",
                    "99=Outras Operações"
                        ' The 49 to 99 group uses the same percentage fields as CSTs 01 and 02.
                        ' These are a rate, a base and a value, each taken straight from the row.
                        With pisOutr
                            ' Two-digit prefix mapped to the matching CST, for example '73=...'
                            ' gives pis73. Every outer text listed above has a branch here.
                            Select Case Mid(dt.Rows(0).Item("grupo_pis"), 1, 2)
                                Case "49"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis49
                                Case "50"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis50
                                Case "51"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis51
                                Case "52"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis52
                                Case "53"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis53
                                Case "54"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis54
                                Case "55"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis55
                                Case "56"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis56
                                Case "60"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis60
                                Case "61"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis61
                                Case "62"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis62
                                Case "63"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis63
                                Case "64"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis64
                                Case "65"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis65
                                Case "66"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis66
                                Case "67"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis67
                                Case "70"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis70
                                Case "71"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis71
                                Case "72"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis72
                                Case "73"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis73
                                Case "74"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis74
                                Case "75"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis75
                                Case "98"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis98
                                Case "99"
                                    .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis99
                            End Select
                            ' Like the 01/02 branch, these columns must hold numeric values or the
                            ' conversion throws into the Catch.
                            .pPIS = dt.Rows(0).Item("pPIS")
                            .vBC = dt.Rows(0).Item("vBC")
                            .vPIS = dt.Rows(0).Item("vPIS")
                        End With
                        pis.TipoPIS = pisOutr
                        impostoGeral.PIS = pis
                    ' The row exists but its group text matches none of the listed options. The
                    ' note cannot carry a PIS group, so the caller is told to stop.
                    Case Else
                        _ocorrencia = "Não foi possível selecionar o grupo do pis,operação cancelada!"
                        Return False
                End Select
            Else
                ' No active row for this store, control number and product. This is treated as a
                ' failure, so a product without PIS data blocks the operation.
                _ocorrencia = "Não foi possível selecionar o PIS,operação cancelada!"
                Return False
            End If
            ' Reached only after one of the four group branches has assigned impostoGeral.PIS.
            Return True
        Catch ex As Exception
            ' Any error, including a failed query or a failed value conversion, is turned into a
            ' False result with the exception message. This keeps the caller's flow uniform with
            ' the other failure paths.
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function


#End Region


End Class
