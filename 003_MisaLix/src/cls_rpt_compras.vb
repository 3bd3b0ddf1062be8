' Builds purchase reports from the MySQL purchase tables for the stores checked in a filter.
' RelatoriosDisponiveis lists the fixed report commands plus stored favorites. GerarRelatorio
' reads Filtro.ComandoAgrupamento to choose invoice-level rows from gw_compras_entrada or
' item-level rows from gw_compras_produto, the GROUP BY clause and the output columns. It runs one
' query, derives surcharge, discount and total figures per row, and for the payment-status report
' fetches each invoice's duplicates and checks them through the shared financeiro object. Filtro
' must be filled before either report call; ObterTotalProdutoCompra is a standalone per-invoice
' sum.
Imports MySql.Data.MySqlClient

Public Class cls_rpt_compras

    ''' <summary>
    ''' Report parameters (command, dates, checked stores, averaging, per-store split, progress
    ''' helper) read by both report methods; callers fill it before calling them.
    ''' </summary>
    Public Filtro As New cls_rpt_financeiro_contas_filtro
    ''' <summary>
    ''' Shared helper used to load favorites and to turn store codes into names for the Empresa
    ''' column.
    ''' </summary>
    Dim utilitario As New cls_utilitarios
    ''' <summary>
    ''' Reused for every duplicate: its DadosGerais is overwritten before each paid check, so
    ''' afterwards it holds only the last duplicate examined.
    ''' </summary>
    Dim financeiro As New cls_financeiro_contas


    ''' <summary>
    ''' Returns a Descrição/Status/Comando table: ten fixed reports marked "Padrão", followed by the
    ''' store's saved favorites marked "Manual".
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Try

            Dim tabela As New DataTable
            Dim tabelaFavorito As New DataTable

            tabela.Columns.Add("Descrição", Type.GetType("System.String"))
            tabela.Columns.Add("Status", Type.GetType("System.String"))
            tabela.Columns.Add("Comando", Type.GetType("System.String"))

            ' These Comando strings must match the Case labels in GerarRelatorio exactly; a
            ' command matching no Case keeps the defaults there (invoice columns, group by id).
            tabela.Rows.Add({"Compras por Fornecedor", "Padrão", "Compras por Fornecedor"})
            tabela.Rows.Add({"Compras por Fornecedor Listagem", "Padrão", "Compras por Fornecedor Listagem"})
            tabela.Rows.Add({"Compras por Fornecedor e Centro de Custo", "Padrão", "Compras por Fornecedor e Centro de Custo"})
            tabela.Rows.Add({"Compras por Fornecedor e Data de Compra", "Padrão", "Compras por Fornecedor e Data de Compra"})

            tabela.Rows.Add({"Compras por Fornecedor e Situação de Pagamento", "Padrão", "Compras por Fornecedor e Situação de Pagamento"})

            tabela.Rows.Add({"Compras por Produto", "Padrão", "Compras por Produto"})
            tabela.Rows.Add({"Compras por Produto Listagem", "Padrão", "Compras por Produto Listagem"})
            tabela.Rows.Add({"Compras por Produto e Grupo e SubGrupo", "Padrão", "Compras por Produto e Grupo e SubGrupo"})
            tabela.Rows.Add({"Compras por Produto e Centro de Custo", "Padrão", "Compras por Produto e Centro de Custo"})
            tabela.Rows.Add({"Compras por Produto e Data de Compra", "Padrão", "Compras por Produto e Data de Compra"})

            ' The store id must be set on the helper before FavoritoCarregaRelatorios, which
            ' receives no store argument itself.
            utilitario.IdlojaCadastro = Me.Filtro.IdLojaCadastro
            tabelaFavorito = utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.RELATORIO_COMPRAS)

            ' With no saved favorites this loop adds nothing and only the fixed rows are returned.
            For i As Integer = 0 To tabelaFavorito.Rows.Count - 1

                tabela.Rows.Add({tabelaFavorito.Rows(i).Item("titulo"), "Manual", tabelaFavorito.Rows(i).Item("comando")})

            Next

            Return tabela

        Catch ex As Exception
            ' Callers receive only the message text, as a plain Exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Produces the Compras table for Filtro.ComandoAgrupamento. In the payment-status report, a
    ''' Boletos table of duplicates is related to it by id.
    ''' </summary>
    Public Function GerarRelatorio() As DataTable
        Try


            Dim sql As String = ""
            Dim sqlEmpresa As String = ""
            Dim order As String = ""
            Dim calculaPelaMedia As Boolean
            Dim existe As Boolean

            Dim countEmpresas As Integer = 0

            Dim valor_acrescimo As Double = 0
            Dim valor_desconto As Double = 0
            Dim valor_total As Double = 0

            Dim tabela As New DataTable
            Dim tabelaDuplicatas As New DataTable

            Dim tableCompras As New DataTable("Compras")
            Dim tableBoletos As New DataTable("Boletos")

            Dim gerarComBoleto As Boolean = False
            Dim vlrPago As Double = 0
            Dim vlrTotal As Double = 0

            Dim comprasPago As Boolean = False

            Dim gerarComProduto As Boolean = False
            Dim estaPago As Boolean
            Dim calcularTotal As Boolean

            Dim vlrUnCom As Double = 0
            Dim vlrTotalProduto As Double = 0
            Dim qCom As Double = 0

            ' Default grouping gives one row per invoice id; the Case branches below replace it
            ' for listing and product reports.
            order = " group by id"

            calcularTotal = Me.Filtro.CalcularPelaMedia

            Select Case Me.Filtro.ComandoAgrupamento

                Case "Compras por Fornecedor"
                    gerarComProduto = False
                Case "Compras por Fornecedor Listagem"
                    gerarComProduto = False
                    order = " group by codigo_fornecedor"
                Case "Compras por Fornecedor e Centro de Custo"
                    gerarComProduto = False
                Case "Compras por Fornecedor e Data de Compra"
                    gerarComProduto = False
                Case "Compras por Fornecedor e Situação de Pagamento"
                    gerarComBoleto = True
                    gerarComProduto = False

                Case "Compras por Produto"
                    gerarComProduto = True
                    ' With averaging, unit price is left out of the grouping, so purchases of one
                    ' product at different prices merge into one row. Without it, each distinct
                    ' vUnCom gets its own row.
                    If (Me.Filtro.CalcularPelaMedia) Then
                        order = " group by identradanfe,codigo_produto"
                    Else
                        order = " group by identradanfe,codigo_produto,vUnCom"
                    End If

                Case "Compras por Produto Listagem"
                    gerarComProduto = True
                    If (Me.Filtro.CalcularPelaMedia) Then
                        order = " group by codigo_produto"
                    Else
                        order = " group by codigo_produto,vUnCom"
                    End If

                Case "Compras por Produto e Centro de Custo"
                    gerarComProduto = True
                    If (Me.Filtro.CalcularPelaMedia) Then
                        order = " group by codigo_produto,plano1,plano2,plano3,plano4"
                    Else
                        order = " group by codigo_produto,plano1,plano2,plano3,plano4,vUnCom"
                    End If

                Case "Compras por Produto e Data de Compra"
                    gerarComProduto = True
                    If (Me.Filtro.CalcularPelaMedia) Then
                        order = " group by codigo_produto,data_base"
                    Else
                        order = " group by codigo_produto,data_base,vUnCom"
                    End If



                ' No grouping override here, so this command keeps " group by id" on the product
                ' table.
                Case "Análise de Média de Preço por Produto"
                    gerarComProduto = True

                Case "Compras por Produto e Grupo e SubGrupo"
                    gerarComProduto = True
                    If (Me.Filtro.CalcularPelaMedia) Then
                        order = " group by codigo_produto,grupo,subgrupo1"
                    Else
                        order = " group by codigo_produto,grupo,subgrupo1,vUnCom"
                    End If

            End Select

            ' Appended after whatever grouping the command chose, so each store's rows stay
            ' separate, e.g. " group by codigo_produto,idloja".
            If (Me.Filtro.SepararPorEmpresas) Then
                order += ",idloja"
            End If

            ' id must stay the first column: the Boletos relation below links Columns(0) of both
            ' tables.
            tableCompras.Columns.Add("id", Type.GetType("System.Double"))

            ' Column order here must match the positional value arrays in the Rows.Add calls
            ' further down; adding or moving a column means changing both.
            If gerarComProduto = False Then
                tableCompras.Columns.Add("Nº Nota", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Série", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Bonificada", Type.GetType("System.String"))
                tableCompras.Columns.Add("Fantasia", Type.GetType("System.String"))
                tableCompras.Columns.Add("Razão", Type.GetType("System.String"))
            Else
                tableCompras.Columns.Add("Código", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Descrição", Type.GetType("System.String"))
                tableCompras.Columns.Add("Grupo", Type.GetType("System.String"))
                tableCompras.Columns.Add("SubGrupo", Type.GetType("System.String"))
                tableCompras.Columns.Add("Nº Nota", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Bonificada", Type.GetType("System.String"))
                tableCompras.Columns.Add("Fornecedor", Type.GetType("System.String"))

            End If


            tableCompras.Columns.Add("Data Compra", Type.GetType("System.DateTime"))
            tableCompras.Columns.Add("Plano1", Type.GetType("System.String"))
            tableCompras.Columns.Add("Plano2", Type.GetType("System.String"))
            tableCompras.Columns.Add("Plano3", Type.GetType("System.String"))
            tableCompras.Columns.Add("Plano4", Type.GetType("System.String"))


            If gerarComProduto = False Then
                tableCompras.Columns.Add("V.Produto", Type.GetType("System.Double"))
            Else
                tableCompras.Columns.Add("V.Unitário", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Qtd", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Und", Type.GetType("System.String"))
                tableCompras.Columns.Add("V.Produto", Type.GetType("System.Double"))
            End If


            If gerarComProduto = False Then
                tableCompras.Columns.Add("Frete", Type.GetType("System.Double"))
                tableCompras.Columns.Add("V.St", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Acréscimo", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Desconto", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Total", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Pago", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Líquido", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Empresa", Type.GetType("System.String"))
            Else
                tableCompras.Columns.Add("Acréscimo", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Desconto", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Total", Type.GetType("System.Double"))
                tableCompras.Columns.Add("Empresa", Type.GetType("System.String"))
            End If

            ' Always built, but attached to the result only in the payment-status report.
            tableBoletos.Columns.Add("id", Type.GetType("System.Double"))
            tableBoletos.Columns.Add("Situação", Type.GetType("System.String"))
            tableBoletos.Columns.Add("Nº Duplicata", Type.GetType("System.String"))
            tableBoletos.Columns.Add("Vencimento", Type.GetType("System.DateTime"))
            tableBoletos.Columns.Add("Valor", Type.GetType("System.Double"))


            ' The date check runs after the columns are set up but before any query, so invalid
            ' input never reaches the database.
            If Filtro.DataInicial > Filtro.DataFinal Then
                Throw New Exception("Data inicial superior a data final,operação cancelada!")
            End If

            ' A store counts as selected only when its "Check" cell reads "1" as text.
            For i As Integer = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                If Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then
                    countEmpresas += 1
                End If
            Next

            If countEmpresas = 0 Then Throw New Exception("Necessário selecionar pelo menos 1 empresa,operação cancelada!")

            If gerarComProduto = False Then
                sql = "select idloja,bonificada,serie,idloja,data_base,nfe_numero,id,sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,nome_fornecedor as fantasia,razao_social as razao,plano1,plano2,plano3,plano4,codigo_fornecedor,sum(icmstot_vst) as valor_st,sum(icmstot_vfrete) as valor_frete,sum(icmstot_vprod) as valor_produto,sum(total_nfe) as total_nfe,sum(ICMSTot_vSeg) as valor_seguro,sum(ICMSTot_vDesc) as valor_desconto_nota,sum(ICMSTot_vOutro) as valor_outros,sum(ICMSTot_vII) as valor_imposto_importacao,sum(ICMSTot_vIPI) as valor_ipi from gw_compras_entrada where "

            Else
                sql = "select idloja,fantasia,bonificada,identradanfe,codigo_produto,xProd,sum(qCom) as qCom,grupo,subgrupo1,uCom,nfe_numero,data_base,bonificada,plano1,plano2,plano3,plano4,vUnCom,sum(vFrete) as vFrete,sum(vSeg) as vSeg,sum(vDesc) as vDesc,sum(vOutro) as vOutro,sum(vProd) as vProd from gw_compras_produto where "
            End If

            For empresa As Integer = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                If Filtro.EmpresasSelecionadas.GetRowCellValue(empresa, "Check").ToString = "1" Then

                    ' The first selected store adds a bare clause and each later store adds "or (
                    ' ... )". Stores A and B give "excluido=0 ... idloja='A' ... or ( excluido=0
                    ' ... idloja='B' ...)". Both date bounds are inclusive.
                    If sqlEmpresa = "" Then
                        sqlEmpresa = " excluido=0 and finalizado=1 and idloja='" & MySqlHelper.EscapeString(Filtro.EmpresasSelecionadas.GetRowCellValue(empresa, "Código").ToString) & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "'"
                    Else
                        sqlEmpresa = sqlEmpresa & " or ( excluido=0 and finalizado=1 and idloja='" & MySqlHelper.EscapeString(Filtro.EmpresasSelecionadas.GetRowCellValue(empresa, "Código").ToString) & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "')"
                    End If
                End If
            Next

            ' One query returns all rows; the WHERE part comes from the store loop and the GROUP
            ' BY from the command switch.
            tabela = RealizaConecaoMysqlDataTable(sql & sqlEmpresa & order)


            For i As Integer = 0 To tabela.Rows.Count - 1

                ' The progress bar is updated only when a helper was supplied in the filter.
                If Not IsNothing(Filtro.Utilitarios) Then
                    Filtro.Utilitarios.BarraProgressoEditaValor(tabela.Rows.Count, i + 1, "Carregando compras aguarde...")
                End If

                If gerarComProduto = False Then

                    ' Example: manual surcharge 10, insurance 20, IPI 70 give acréscimo 100.
                    ' Manual discount 20 and note discount 30 give desconto 50. With total_nfe
                    ' 1000, ST 40 and freight 60, valor_total = 1000 + 50 - (100 + 40 + 60) = 850.
                    valor_acrescimo = CDbl(tabela.Rows(i)("acrescimo")) + CDbl(tabela.Rows(i)("valor_seguro")) + CDbl(tabela.Rows(i)("valor_outros")) + CDbl(tabela.Rows(i)("valor_imposto_importacao")) + CDbl(tabela.Rows(i)("valor_ipi"))
                    valor_desconto = CDbl(tabela.Rows(i)("desconto")) + CDbl(tabela.Rows(i)("valor_desconto_nota"))
                    valor_total = CDbl(tabela.Rows(i)("total_nfe")) + valor_desconto - (valor_acrescimo + CDbl(tabela.Rows(i)("valor_st")) + CDbl(tabela.Rows(i)("valor_frete")))

                    ' Reset per invoice so payments from the previous invoice do not carry over.
                    ' Outside the payment-status report it stays 0, and Líquido then equals
                    ' total_nfe.
                    vlrPago = 0

                    If gerarComBoleto Then

                        tabelaDuplicatas = RealizaConecaoMysqlDataTable("select * from gw_compras_duplicatas where excluido=0 and idloja='" & tabela.Rows(i)("idloja") & "' and identradanfe='" & tabela.Rows(i)("id") & "'")


                        For j As Integer = 0 To tabelaDuplicatas.Rows.Count - 1

                            ' Account id and store id must both be set on the shared object before
                            ' VerificarContasCompensadas, which reads them from there.
                            financeiro.DadosGerais.IdConta = tabelaDuplicatas.Rows(j)("numero_conta")
                            financeiro.DadosGerais.IdLojaCadastro = tabelaDuplicatas.Rows(j)("idloja")

                            existe = financeiro.VerificarContasCompensadas

                            ' One Boletos row per duplicate, keyed by the parent invoice id so the
                            ' relation can group them.
                            tableBoletos.Rows.Add({tabela.Rows(i)("id"), IIf(existe = True, "PAGA", "PENDENTE"), tabelaDuplicatas.Rows(j)("nDup"), tabelaDuplicatas.Rows(j)("dVenc"), tabelaDuplicatas.Rows(j)("vDup")})

                            If existe Then
                                vlrPago += tabelaDuplicatas.Rows(j)("vDup")
                            End If

                        Next


                    End If

                    ' Outstanding amount: invoice total less the duplicates found paid, e.g. 1000
                    ' - 400 = 600.
                    vlrTotal = CDbl(tabela.Rows(i)("total_nfe")) - vlrPago

                    ' valor_total goes into "V.Produto", total_nfe into "Total", vlrPago into
                    ' "Pago" and vlrTotal into "Líquido".
                    tableCompras.Rows.Add({tabela.Rows(i)("id"), tabela.Rows(i)("nfe_numero"), tabela.Rows(i)("serie"), IIf(tabela.Rows(i)("bonificada") = "1", "SIM", "NÃO"), tabela.Rows(i)("fantasia"), tabela.Rows(i)("razao"), tabela.Rows(i)("data_base"), tabela.Rows(i)("plano1"), tabela.Rows(i)("plano2"), tabela.Rows(i)("plano3"), tabela.Rows(i)("plano4"), valor_total, tabela.Rows(i)("valor_frete"), tabela.Rows(i)("valor_st"), valor_acrescimo, valor_desconto, tabela.Rows(i)("total_nfe"), vlrPago, vlrTotal, utilitario.ObterNomeEmpresaPeloCodigoInformado(CInt(tabela.Rows(i)("idloja")))})
                Else
                    ' For item rows, freight, insurance and other charges count as surcharge, and
                    ' only vDesc counts as discount.
                    valor_acrescimo = CDbl(tabela.Rows(i)("vFrete")) + CDbl(tabela.Rows(i)("vSeg")) + CDbl(tabela.Rows(i)("vOutro"))
                    valor_desconto = CDbl(tabela.Rows(i)("vDesc"))

                    ' Averaging takes the unit price from the summed figures. Example: vProd 500,
                    ' freight 20, other 10, discount 10, qCom 10 gives (500 - 30 + 10) / 10 = 48,
                    ' and valor_total 48 × 10 = 480.
                    If calcularTotal Then

                        vlrUnCom = CDbl(tabela.Rows(i)("vUnCom"))
                        qCom = CDbl(tabela.Rows(i)("qCom"))
                        vlrTotalProduto = CDbl(tabela.Rows(i)("vProd"))

                        vlrUnCom = vlrTotalProduto - valor_acrescimo
                        vlrUnCom += valor_desconto
                        ' A summed quantity of zero makes this a Double division, which yields
                        ' Infinity or NaN instead of raising an exception.
                        vlrUnCom = vlrUnCom / qCom

                        vlrUnCom = vlrUnCom
                        valor_total = vlrUnCom * qCom

                    Else

                        ' Without averaging, each row already has a single vUnCom because the
                        ' price is part of the grouping.
                        vlrUnCom = CDbl(tabela.Rows(i)("vUnCom"))
                        valor_total = CDbl(tabela.Rows(i)("qCom")) * CDbl(tabela.Rows(i)("vUnCom"))

                    End If

                    ' valor_total goes into "V.Produto" and the raw summed vProd into "Total".
                    tableCompras.Rows.Add({tabela.Rows(i)("identradanfe"), tabela.Rows(i)("codigo_produto"), tabela.Rows(i)("xProd"), tabela.Rows(i)("grupo"), tabela.Rows(i)("subgrupo1"), tabela.Rows(i)("nfe_numero"), IIf(tabela.Rows(i)("bonificada") = "1", "SIM", "NÃO"), tabela.Rows(i)("fantasia"), tabela.Rows(i)("data_base"), tabela.Rows(i)("plano1"), tabela.Rows(i)("plano2"), tabela.Rows(i)("plano3"), tabela.Rows(i)("plano4"), vlrUnCom, tabela.Rows(i)("qCom"), tabela.Rows(i)("uCom"), valor_total, valor_acrescimo, valor_desconto, tabela.Rows(i)("vProd"), utilitario.ObterNomeEmpresaPeloCodigoInformado(CInt(tabela.Rows(i)("idloja")))})
                End If

            Next

            If gerarComBoleto Then
                Dim data As New DataSet

                data.Tables.AddRange({tableCompras, tableBoletos})
                ' Created with createConstraints False, so no unique or foreign-key constraints
                ' are imposed on the id columns.
                Dim relation As New DataRelation("Boletos", {data.Tables("Compras").Columns(0)}, {data.Tables("Boletos").Columns(0)}, False)

                data.Relations.Add(relation)

                ' The returned table still belongs to the DataSet, so its ChildRelations give
                ' access to the related Boletos rows.
                Return data.Tables("Compras")
            Else
                Return tableCompras
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums vUnCom × qCom over the finalized, non-deleted item rows of one invoice, returning 0
    ''' when no row or only a NULL sum comes back.
    ''' </summary>
    Public Function ObterTotalProdutoCompra(idNotaFiscal As Double) As Double
        Try

            Dim table As New DataTable

            table = RealizaConecaoMysqlDataTable("select sum(vUnCom * qCom) as valor from gw_compras_produto where excluido=0 and finalizado=1 and identradanfe='" & idNotaFiscal & "'")

            If table.Rows.Count > 0 Then
                If Not IsDBNull(table.Rows(0).Item("valor")) Then
                    Return CDbl(table.Rows(0).Item("valor"))
                Else
                    Return 0
                End If

            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
