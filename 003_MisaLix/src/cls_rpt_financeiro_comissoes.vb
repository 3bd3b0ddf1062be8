Imports MisaLix.MdlFuncoesGerais

''' <summary>
''' Builds commission, tip (repique) and delivery-fee report tables from MySQL movement data, for
''' the periods and companies selected in Filtro. RelatoriosDisponiveis lists the report names: the
''' built-in ones plus saved favorites. GerarRelatorio maps the chosen name to a GROUP BY list and
''' up to four flags, then fills one shared result table in order: commission rows, then tip rows,
''' then delivery-fee rows, then an optional sector split. Filtro is shared state that the code
''' writes to. ComandoAgrupamento is replaced by a column list, so it must hold a report name again
''' before each call. IdLojaCadastro is set to each checked company before the load helpers run,
''' because they read it.
''' </summary>
Public Class cls_rpt_financeiro_comissoes
    Public Filtro As New cls_rpt_financeiro_contas_filtro
    Dim utilitario As New cls_utilitarios
    Dim cadastroCliente As New cls_cadastro_cliente
    Dim cadastroUsuario As New cls_cadastro_operadores
    Public Function RelatoriosDisponiveis() As DataTable
        Try
            Dim dt As New DataTable
            Dim dtFavorito As New DataTable
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Status", GetType(String))
            dt.Columns.Add("Comando", GetType(String))
            dt.Rows.Add("Comissão por Atendente", "Padrão", "Comissão por Atendente")
            dt.Rows.Add("Comissão,Repique e Taxa de Entrega por Atendente", "Padrão", "Comissão,Repique e Taxa de Entrega por Atendente")
            dt.Rows.Add("Comissão por Atendente e Setor", "Padrão", "Comissão por Atendente e Setor")
            dt.Rows.Add("Comissão e Repique por Atendente e Setor", "Padrão", "Comissão e Repique por Atendente e Setor")
            dt.Rows.Add("Comissão Por Dia", "Padrão", "Comissão Por Dia")
            dt.Rows.Add("Comissão Nº Fechamento", "Padrão", "Comissão Nº Fechamento")
            dt.Rows.Add("Repique por Atendente", "Padrão", "Repique por Atendente")
            dt.Rows.Add("Repique Listagem", "Padrão", "Repique Listagem")
            dt.Rows.Add("Repique Por Dia", "Padrão", "Repique Por Dia")
            dt.Rows.Add("Repique Nº Fechamento", "Padrão", "Repique Nº Fechamento")
            dt.Rows.Add("Taxa de Entrega por Entregador", "Padrão", "Taxa de Entrega por Entregador")
            dt.Rows.Add("Taxa de Entrega Listagem", "Padrão", "Taxa de Entrega Listagem")
            dt.Rows.Add("Taxa Por Dia", "Padrão", "Taxa Por Dia")
            dt.Rows.Add("Taxa Nº Fechamento", "Padrão", "Taxa Nº Fechamento")
            dt.Rows.Add("Taxa por Cliente", "Padrão", "Taxa por Cliente")
            ' Favorites are read for the store in Filtro.IdLojaCadastro. Built-in rows use their
            ' description as Comando, and that Comando is the text GerarRelatorio matches in its
            ' Select Case.
            utilitario.IdlojaCadastro = Filtro.IdLojaCadastro
            dtFavorito = utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_COMISSAO)
            For i = 0 To dtFavorito.Rows.Count - 1
                ' Saved favorites are added after the built-ins with status "Manual" and carry
                ' their own stored command.
                dt.Rows.Add(dtFavorito.Rows(i).Item("titulo"), "Manual", dtFavorito.Rows(i).Item("comando"))
            Next
            Return dt
        Catch ex As Exception
            ' Only the message is kept, so the original exception type and stack trace are lost to
            ' callers.
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function GerarRelatorio() As DataTable
        Try
            Dim quantidadeEmpresa As Integer = 0
            Dim dtResultado As New DataTable
            Dim dt As New DataTable
            Dim comissoesIndividual As Boolean = False
            Dim repiqueIndividual As Boolean = False
            Dim taxaIndividual As Boolean = False
            Dim setorIndividual As Boolean = False
            Dim idLojaSetorComissao As Integer = 0
            Dim lojaSetorComissao As Boolean = False
            Dim formaPagamentoRepique As String = ""
            Dim valorPorcentagemComissao As Double = 0.0F
            Dim valorComissao As Double = 0.0F
            Dim valorSetorComissao As Double = 0.0F
            Dim selectSql As String = ""
            Dim whereSql As String = ""
            Dim agrupamentoSql As String = ""

            ' Both dates are inclusive bounds in every query below, so equal dates give a
            ' single-day report.
            If Filtro.DataInicial > Filtro.DataFinal Then
                Throw New Exception("Data inicial superior a data final,operação cancelada!")
            End If

            ' A company counts as selected only when its "Check" cell converts to the string "1".
            For i = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                If Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then
                    quantidadeEmpresa = quantidadeEmpresa + 1
                    ' After the loop this holds the code of the last checked company. The sector
                    ' reports require exactly one company, so it is then that company.
                    idLojaSetorComissao = Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString
                End If
            Next
            If quantidadeEmpresa = 0 Then Throw New Exception("Necessário selecionar pelo menos 1 empresa,operação cancelada!")
            ' Names that are not matched leave every flag False, and the method returns the empty
            ' column layout. For reports that set only the repique or taxa flags, the grouping
            ' string assigned here is not read later in this method.
            Select Case Filtro.ComandoAgrupamento
                Case "Comissão Listagem"

                Case "Comissão por Atendente"
                    Filtro.ComandoAgrupamento = "nome_atendente,numero_pedido"
                    comissoesIndividual = True
                Case "Comissão,Repique e Taxa de Entrega por Atendente"
                    comissoesIndividual = True
                    repiqueIndividual = True
                    taxaIndividual = True
                    lojaSetorComissao = True
                    Filtro.ComandoAgrupamento = "nome_atendente"
                Case "Comissão por Atendente e Setor"
                    ' Sector commission settings are loaded for the single store in
                    ' idLojaSetorComissao, so more than one company is rejected.
                    If quantidadeEmpresa > 1 Then
                        Throw New Exception("Selecione 1 empresa por fez neste relatório de Setor,operação cancelada!")
                    End If
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    comissoesIndividual = True
                    setorIndividual = True
                Case "Comissão e Repique por Atendente e Setor"
                    If quantidadeEmpresa > 1 Then
                        Throw New Exception("Selecione 1 empresa por fez neste relatório de Setor,operação cancelada!")
                    End If
                    lojaSetorComissao = True
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    repiqueIndividual = True
                    setorIndividual = True
                    comissoesIndividual = True
                Case "Repique por Atendente"
                    Filtro.ComandoAgrupamento = "nome_atendente,cheque"
                    repiqueIndividual = True
                Case "Repique Listagem"
                    Filtro.ComandoAgrupamento = "nome_atendente,cheque"
                    repiqueIndividual = True
                Case "Taxa de Entrega por Entregador"
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    taxaIndividual = True
                Case "Taxa de Entrega Listagem"
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    taxaIndividual = True
                Case "Comissão Por Dia"
                    comissoesIndividual = True
                    Filtro.ComandoAgrupamento = "nome_atendente,data_base,numero_pedido"
                Case "Comissão Nº Fechamento"
                    comissoesIndividual = True
                    Filtro.ComandoAgrupamento = "nome_atendente,numero_abertura,numero_pedido"
                Case "Repique Por Dia"
                    Filtro.ComandoAgrupamento = "nome_atendente,cheque"
                    repiqueIndividual = True
                Case "Repique Nº Fechamento"
                    Filtro.ComandoAgrupamento = "nome_atendente,cheque"
                    repiqueIndividual = True
                Case "Taxa Por Dia"
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    taxaIndividual = True
                Case "Taxa Nº Fechamento"
                    Filtro.ComandoAgrupamento = "nome_atendente"
                    taxaIndividual = True
                Case "Taxa por Cliente"
                    taxaIndividual = True
            End Select
            ' Rows.Add fills columns by position, so every Rows.Add call below must pass values in
            ' this column order. Trailing columns that are left out become DBNull.
            dtResultado.Columns.Add("Código", GetType(Double))
            dtResultado.Columns.Add("Nome", GetType(String))
            dtResultado.Columns.Add("Nº Pedido", GetType(Double))
            dtResultado.Columns.Add("Data", GetType(String))
            dtResultado.Columns.Add("Módulo", GetType(String))
            dtResultado.Columns.Add("Identificação", GetType(Double))
            dtResultado.Columns.Add("Descrição", GetType(String))
            dtResultado.Columns.Add("Valor Produto", GetType(Double))
            dtResultado.Columns.Add("Taxa", GetType(Double))
            dtResultado.Columns.Add("Repique", GetType(Double))
            dtResultado.Columns.Add("Comissão", GetType(Double))
            dtResultado.Columns.Add("Total", GetType(Double))
            dtResultado.Columns.Add("Dia", GetType(Date))
            dtResultado.Columns.Add("Nº Fechamento", GetType(Double))
            dtResultado.Columns.Add("Setor", GetType(String))
            dtResultado.Columns.Add("Porcentagem", GetType(Double))
            dtResultado.Columns.Add("Desconto", GetType(Double))
            dtResultado.Columns.Add("Líquido", GetType(Double))
            dtResultado.Columns.Add("Cliente", GetType(String))
            dtResultado.Columns.Add("Fonte Repique", GetType(String))
            If comissoesIndividual = True Then
                ' The query sums product value and service charge per group. Rows with servico 0
                ' and DELIVERY rows are excluded, so delivery fees come only from the taxa
                ' section.
                selectSql = "select codigo_atendente,nome_atendente,numero_pedido,datahora_pedido,modulo,mesa,codigo_produto,descricao,sum(total_produto) as total,sum(servico) as servico,data_base,numero_abertura from gw_produto_mov where "
                For i = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                    If Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then
                        cadastroUsuario.IdLojaCadastro = Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString
                        If whereSql = "" Then
                            ' Each checked company adds one filter block. For companies 1 and 2
                            ' the text becomes "excluido=0 and idloja='1' and ... or ( excluido=0
                            ' and idloja='2' ... )". AND binds tighter than OR, so the first
                            ' block, which has no parentheses, still stays grouped.
                            whereSql = "excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "' and servico>0 and modulo<>'" & "DELIVERY" & "'"
                        Else
                            whereSql = whereSql & " or ( excluido=0 and idloja='" & Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "' and servico>0 and modulo<>'" & "DELIVERY" & "')"
                        End If
                    End If
                Next
                If Not Filtro.ComandoAgrupamento = "" Then
                    ' Example: "Comissão Por Dia" gives " group by
                    ' nome_atendente,data_base,numero_pedido order by nome_atendente asc", which
                    ' yields one row per attendant per day per order.
                    agrupamentoSql = " group by " & Filtro.ComandoAgrupamento & " order by nome_atendente asc"
                End If
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable((selectSql & whereSql & agrupamentoSql))
                For i = 0 To dt.Rows.Count - 1
                    If Not IsNothing(Filtro.Utilitarios) Then
                        ' The progress bar is updated only when the filter carries a utilities
                        ' object.
                        Filtro.Utilitarios.BarraProgressoEditaValor(dt.Rows.Count, i + 1, "Carregando Comissões aguarde...")
                    End If
                    If setorIndividual = True Then
                        ' The operator lookup uses the store last assigned to
                        ' cadastroUsuario.IdLojaCadastro in the loop above.
                        cadastroUsuario.CodigoOperador = CType(dt.Rows(i).Item("codigo_atendente"), String)
                        If cadastroUsuario.CarregaInformacoesVeriavel = True Then
                            ' When the operator is found, the name comes from the operator
                            ' registry (first name plus surname); otherwise the movement row's
                            ' name is used. The service charge fills both Comissão and Total.
                            ' Because DELIVERY rows are filtered out, Identificação always takes
                            ' mesa here. The six trailing columns stay DBNull, so Setor reads as
                            ' "" later.
                            dtResultado.Rows.Add(dt.Rows(i).Item("codigo_atendente"), cadastroUsuario.NomeOperador & " " & cadastroUsuario.Sobrenome, dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("datahora_pedido"), dt.Rows(i).Item("modulo"), (IIf(dt.Rows(i).Item("modulo") = "DELIVERY", dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("mesa"))), dt.Rows(i).Item("descricao"), dt.Rows(i).Item("total"), 0, 0, dt.Rows(i).Item("servico"), dt.Rows(i).Item("servico"), dt.Rows(i).Item("data_base"), dt.Rows(i).Item("numero_abertura"))
                        Else
                            dtResultado.Rows.Add(dt.Rows(i).Item("codigo_atendente"), dt.Rows(i).Item("nome_atendente"), dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("datahora_pedido"), dt.Rows(i).Item("modulo"), (IIf(dt.Rows(i).Item("modulo") = "DELIVERY", dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("mesa"))), dt.Rows(i).Item("descricao"), dt.Rows(i).Item("total"), 0, 0, dt.Rows(i).Item("servico"), dt.Rows(i).Item("servico"), dt.Rows(i).Item("data_base"), dt.Rows(i).Item("numero_abertura"))
                        End If
                    Else
                        dtResultado.Rows.Add(dt.Rows(i).Item("codigo_atendente"), dt.Rows(i).Item("nome_atendente"), dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("datahora_pedido"), dt.Rows(i).Item("modulo"), (IIf(dt.Rows(i).Item("modulo") = "DELIVERY", dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("mesa"))), dt.Rows(i).Item("descricao"), dt.Rows(i).Item("total"), 0, 0, dt.Rows(i).Item("servico"), dt.Rows(i).Item("servico"), dt.Rows(i).Item("data_base"), dt.Rows(i).Item("numero_abertura"))
                    End If

                Next

            End If
            ' Tips are loaded per checked company, with Filtro.IdLojaCadastro switched to that
            ' company before each helper call.
            If repiqueIndividual = True Then
                'Carregar dinheiro
                For i = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                    If Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then
                        Filtro.IdLojaCadastro = Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString
                        dt = CarregaInformacoesRepiquePeriodo()
                        For p = 0 To dt.Rows.Count - 1
                            If Not IsNothing(Filtro.Utilitarios) Then
                                Filtro.Utilitarios.BarraProgressoEditaValor(dt.Rows.Count, p + 1, "Carregando Repique aguarde...")
                            End If
                            Dim repiqueComissao As Boolean = False
                            ' In the combined reports, a tip is folded into the first result row
                            ' with the same attendant code. Example: a row with Total 30 and a tip
                            ' valor of 10 ends with Repique 10 and Total 40. A separate REPIQUE
                            ' row is added only when no row matches.
                            If lojaSetorComissao = True Then
                                For a = 0 To dtResultado.Rows.Count - 1
                                    If dtResultado.Rows(a).Item("Código").ToString = dt.Rows(p).Item("codigo_atendente") Then
                                        repiqueComissao = True
                                        dtResultado.Rows(a).Item("Repique") = CDbl(dtResultado.Rows(a).Item("Repique")) + CDbl(dt.Rows(p).Item("valor"))
                                        dtResultado.Rows(a).Item("Total") = CDbl(dtResultado.Rows(a).Item("Total")) + CDbl(dt.Rows(p).Item("valor"))
                                        Exit For
                                    End If
                                Next
                            End If
                            If repiqueComissao = False Then
                                ' The numeric cheque code is turned into the label shown in "Fonte
                                ' Repique". Any code other than 0, 1 or 2 is labelled as not
                                ' identified.
                                Select Case dt.Rows(p).Item("cheque")
                                    Case "0"
                                        formaPagamentoRepique = "MANUAL"
                                    Case "1"
                                        formaPagamentoRepique = "CHEQUE"
                                    Case "2"
                                        formaPagamentoRepique = "CARTÃO"
                                    Case Else
                                        formaPagamentoRepique = "NAO IDENTIFICADO"
                                End Select
                                ' Tip rows set Setor to "". In the sector reports they are still
                                ' copied per waiter sector below, and the original row is then
                                ' removed by the cleanup.
                                dtResultado.Rows.Add(dt.Rows(p).Item("codigo_atendente"), dt.Rows(p).Item("nome_atendente"), dt.Rows(p).Item("numero_pedido"), dt.Rows(p).Item("datahora"), "REPIQUE", dt.Rows(p).Item("numero_pedido"), "", 0, 0, dt.Rows(p).Item("valor"), 0, dt.Rows(p).Item("valor"), dt.Rows(p).Item("data_base"), dt.Rows(p).Item("numero_abertura"), "", 0, 0, 0, "", formaPagamentoRepique)
                            End If
                        Next
                    End If
                Next
            End If
            Dim clienteNomeTaxa As String = ""
            If taxaIndividual = True Then
                For i = 0 To Filtro.EmpresasSelecionadas.RowCount - 1
                    If Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Check").ToString = "1" Then
                        Filtro.IdLojaCadastro = Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString
                        ' Delivery receipts come from the company set in Filtro.IdLojaCadastro
                        ' just above.
                        dt = CarregaInformacoesTaxaEntrega()
                        For p = 0 To dt.Rows.Count - 1
                            If Not IsNothing(Filtro.Utilitarios) Then
                                Filtro.Utilitarios.BarraProgressoEditaValor(dt.Rows.Count, p + 1, "Carregando Taxa de Entrega aguarde...")
                            End If
                            cadastroCliente.idLojaCadastro = Filtro.EmpresasSelecionadas.GetRowCellValue(i, "Código").ToString
                            cadastroCliente.Codigo = CType(dt.Rows(p).Item("codigo_cliente"), String)
                            ' A failed customer lookup leaves only the code part. For customer 123
                            ' the text becomes " Código(123)"; when found, it becomes "name
                            ' surname Código(123)".
                            If cadastroCliente.CarregaInformacoesClientes(False) = True Then
                                clienteNomeTaxa = cadastroCliente.NomeFantasia & " " & cadastroCliente.SobrenomeRazaoSocial
                            Else
                                clienteNomeTaxa = ""
                            End If
                            clienteNomeTaxa = clienteNomeTaxa & " Código(" & dt.Rows(p).Item("codigo_cliente") & ")"
                            ' The courier is recorded as the person. The delivery service charge
                            ' fills both Taxa and Total, and Fonte Repique stays DBNull.
                            dtResultado.Rows.Add(dt.Rows(p).Item("cod_entregador"), dt.Rows(p).Item("nome_entregador"), dt.Rows(p).Item("numero_pedido"), dt.Rows(p).Item("datahora"), "DELIVERY", dt.Rows(p).Item("numero_pedido"), "", 0, dt.Rows(p).Item("servico"), 0, 0, dt.Rows(p).Item("servico"), dt.Rows(p).Item("data_base"), dt.Rows(p).Item("numero_abertura"), "", 0, 0, 0, clienteNomeTaxa)
                        Next
                    End If
                Next
            End If
            If setorIndividual = True And dtResultado.Rows.Count > 0 Then
                ' Rows are sorted by setor_garcom descending so that waiter sectors ("1") run
                ' before the others ("0"). The "0" branch depends on the total those rows build
                ' up.
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_comissao_setor where excluido=0 and idloja='" & idLojaSetorComissao & "' order by setor_garcom desc")
                If dt.Rows.Count > 0 Then
                    ' This snapshot limits the copy loop to rows that existed before the split.
                    ' Copies added during the loop are therefore never copied again.
                    Dim quantidadeLinhasOriginais As Integer = dtResultado.Rows.Count
                    For p = 0 To dt.Rows.Count - 1
                        If Not IsNothing(Filtro.Utilitarios) Then
                            Filtro.Utilitarios.BarraProgressoEditaValor(dt.Rows.Count, p + 1, "Carregando Setores de Comissão aguarde...")
                        End If
                        If dt.Rows(p).Item("setor_garcom") = "1" Then
                            'Criar Setor de Comissão
                            valorSetorComissao = 0
                            ' Each waiter sector resets the sum and adds up the Total of the same
                            ' original rows. After any "1" row has run, valorSetorComissao holds
                            ' the total of all original rows.
                            For c = 0 To quantidadeLinhasOriginais - 1
                                valorSetorComissao = valorSetorComissao + dtResultado.Rows(c).Item("Total").ToString()
                                Dim valor As Double = 0.0F
                                valorComissao = dt.Rows(p).Item("valor")
                                ' The helper's result is stored as Líquido, and Total minus that
                                ' result is stored as Desconto. Porcentagem stores the configured
                                ' value divided by 100, so a setting of 10 appears as 0.1.
                                valorPorcentagemComissao = CalculaPorcentagemValorReal(CType(dtResultado.Rows(c).Item("Total").ToString(), Double), dt.Rows(p).Item("valor"))
                                valor = CType(dtResultado.Rows(c).Item("Total").ToString(), Double) - valorPorcentagemComissao
                                ' Each copy keeps the original figures, sets Dia to today and Nº
                                ' Fechamento to 0, and labels Setor with the sector description.
                                ' With two waiter sectors, every original row appears twice.
                                dtResultado.Rows.Add(dtResultado.Rows(c).Item("Código").ToString(), dtResultado.Rows(c).Item("Nome").ToString(), dtResultado.Rows(c).Item("Nº Pedido").ToString(), dtResultado.Rows(c).Item("Data").ToString(), dtResultado.Rows(c).Item("Módulo").ToString(), dtResultado.Rows(c).Item("Identificação").ToString(), dtResultado.Rows(c).Item("Descrição").ToString(), dtResultado.Rows(c).Item("Valor Produto").ToString(), dtResultado.Rows(c).Item("Taxa").ToString(), dtResultado.Rows(c).Item("Repique").ToString(), dtResultado.Rows(c).Item("Comissão").ToString(), dtResultado.Rows(c).Item("Total").ToString(), Date.Now.Date, 0, dt.Rows(p).Item("descricao"), valorComissao / 100, valor, valorPorcentagemComissao)
                            Next
                        End If
                        ' A non-waiter sector adds one summary row only if a waiter sector came
                        ' first and produced a positive sum. If there are no "1" rows, no "0" rows
                        ' are added.
                        If dt.Rows(p).Item("setor_garcom") = "0" And valorSetorComissao > 0 Then
                            valorComissao = dt.Rows(p).Item("valor")
                            valorPorcentagemComissao = CalculaPorcentagemValorReal(valorSetorComissao, valorComissao)
                            Dim LiquidoValor As Double = 0.0F
                            LiquidoValor = 0
                            ' Summary rows use code 0, put the sector description in Nome and
                            ' Setor, zero every amount, leave Desconto at 0 and put the helper's
                            ' result on the combined total in Líquido.
                            dtResultado.Rows.Add(0, dt.Rows(p).Item("descricao"), 0, Date.Now.Date, "", 0, "", 0, 0, 0, 0, 0, Date.Now.Date, 0, dt.Rows(p).Item("descricao"), valorComissao / 100, LiquidoValor, valorPorcentagemComissao)
                        End If
                    Next
LIMPACOLUNACOMSETORVAZIO:
                    ' The loop's upper bound is fixed when the loop starts. Delete on rows added
                    ' since the last AcceptChanges removes them at once, which shifts indexes, so
                    ' the scan restarts from the top after each removal.
                    For z = 0 To dtResultado.Rows.Count - 1
                        ' Only sector rows survive. Example: 3 original rows, one waiter sector
                        ' and one other sector give 3 copies plus 1 summary row, and the 3
                        ' originals are then removed, leaving 4 rows.
                        If dtResultado.Rows(z).Item("Setor").ToString = "" Then
                            dtResultado.Rows(z).Delete()
                            GoTo LIMPACOLUNACOMSETORVAZIO
                        End If
                    Next
                Else
                    ' Raised when the store has no sector configuration, even though commission
                    ' rows were loaded. The Catch below rethrows it with the same message.
                    Throw New Exception("Setores de comissão não foi configurado,operação cancelada!")
                End If
            End If
            Return dtResultado
        Catch ex As Exception
            ' Every failure, including validation messages, reaches the caller as a plain
            ' Exception that carries only the message text.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The caller must set Filtro.IdLojaCadastro first. Returns all non-deleted DELIVERY receipt
    ''' rows whose data_base falls between the filter dates, inclusive.
    ''' </summary>
    Function CarregaInformacoesTaxaEntrega() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_recebimento_mov where excluido=0 and idloja='" & Filtro.IdLojaCadastro & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "' and modulo='" & "DELIVERY" & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The caller must set Filtro.IdLojaCadastro first. Returns every non-deleted tip row for that
    ''' store within the inclusive date range.
    ''' </summary>
    Function CarregaInformacoesRepiquePeriodo() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & Filtro.IdLojaCadastro & "' and data_base>='" & FormataDataMysql(Filtro.DataInicial) & "' and data_base<='" & FormataDataMysql(Filtro.DataFinal) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums the tips for one order and opening number, using Filtro.IdLojaCadastro, NumeroPedido
    ''' and NumeroAbertura.
    ''' </summary>
    Function CarregaSomaInformacoesRepiqueLojaNumeroPedido() As Double
        Try
            Dim dt As New DataTable
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select sum(valor) as valor from gw_controle_repique where excluido=0 and idloja='" & Filtro.IdLojaCadastro & "' and numero_pedido='" & Filtro.NumeroPedido & "' and numero_abertura='" & Filtro.NumeroAbertura & "'")
            If dt.Rows.Count > 0 Then
                ' SUM over no matching rows still returns one row with NULL, so both the NULL case
                ' and the empty-table case yield 0.
                If IsDBNull(dt.Rows(0).Item("valor")) = False Then
                    Return dt.Rows(0).Item("valor")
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
