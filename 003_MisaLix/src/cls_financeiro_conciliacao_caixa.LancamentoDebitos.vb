' Handles the debit side of a cash-closing reconciliation. It seeds pre-reconciliation debit
' entries from the closing's cash payments, builds the grid that shows them, soft-deletes a single
' entry, and checks that every entry is complete before the reconciliation may go on.
' CarregaInformacoesGridLancamentoDebitos imports only when the store and closing number
' (_idLojaCadastro, _numeroFechamento) have no live DEBITO entry yet. It writes each payment
' through the shared Lancamento object and GravaLancamentoFinanceiro. ExcluirLancamentoFinanceiro
' acts on whatever id Lancamento holds when it is called, and VerificaPendeciaConciliacao reads
' the closing totals through CarregaVariaveisFechamento before deciding whether any check is
' needed.
Imports MySql.Data.MySqlClient
Partial Public Class cls_financeiro_conciliacao_caixa
    ''' <summary>
    ''' Inside the class, VerificaPendeciaConciliacao reads this property's backing field
    ''' _pagamentos after CarregaVariaveisFechamento, as one of the two totals that decide whether
    ''' entries are checked.
    ''' </summary>
    Public ReadOnly Property Pagamentos As Double
    ''' <summary>
    ''' Its backing field _sistemaValorLiquido is the other total tested in
    ''' VerificaPendeciaConciliacao.
    ''' </summary>
    Public ReadOnly Property SistemaValorLiquido As Double
    ''' <summary>
    ''' Returns the live DEBITO entries of the current store and closing as a grid table. When none
    ''' exist, it first imports them from gw_pagamento_caixa, so the import runs once per closing
    ''' unless every DEBITO entry has been marked deleted.
    ''' </summary>
    Public Function CarregaInformacoesGridLancamentoDebitos() As DataTable
        ' True only while the import loop runs, so a failure after the import finished, such as
        ' while building the grid, leaves the imported entries in place.
        Dim importando As Boolean = False
        Try
            Dim cont, pos As Integer
            Dim dt As DataTable
            Dim dtGrid As DataTable
            dt = New DataTable
            ' Only the existence of a row matters here; any live DEBITO entry, imported or entered
            ' by hand, skips the import.
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_financeiro_preconciliacao where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_fechamento='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "' and credito_debito='DEBITO' order by id asc")
            If dt.Rows.Count <= 0 Then
                ' Payments are matched by numero_abertura against the closing number, and only
                ' tipo=0 rows are taken; three such payments give three writes, each refilling the
                ' same Lancamento before GravaLancamentoFinanceiro(False).
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_pagamento_caixa where numero_abertura='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "' and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and tipo=0 and excluido=0")
                If dt.Rows.Count > 0 Then
                    importando = True
                    For cont = 0 To dt.Rows.Count - 1
                        ' Every field of the shared Lancamento is set on each pass so nothing from
                        ' the previous payment carries over; gross and net are both the payment's
                        ' valor, with no fee, discount or surcharge.
                        Lancamento.IdLancamentoCaixa = dt.Rows(cont)("id")
                        Lancamento.SetorFinanceiro = SetorFinanceiro.DEBITO
                        Lancamento.IdCredorDevedor = "0"
                        Lancamento.Fantasia = ""
                        Lancamento.Razao = ""
                        Lancamento.IdLancamentoFinanceiro = ""
                        Lancamento.DiaSemana = ""
                        Lancamento.Plano1 = ""
                        Lancamento.Plano2 = ""
                        Lancamento.Plano3 = ""
                        Lancamento.Plano4 = ""
                        Lancamento.TaxaDesconto = "0"
                        Lancamento.ValorBruto = dt.Rows(cont)("valor")
                        Lancamento.DiasRecebimento = "0"
                        Lancamento.DataEmissao = dt.Rows(cont)("data_base")
                        Lancamento.IdBanco = "0"
                        Lancamento.Banco = ""
                        Lancamento.Observacao = dt.Rows(cont)("descricao")
                        Lancamento.NumeroFechamento = _numeroFechamento
                        Lancamento.SetorCadastro = SetorCadastro.RECEBIMENTOS
                        Lancamento.DataAberturaCaixa = dt.Rows(cont)("data_base")
                        Lancamento.NumeroCaixaMovimento = dt.Rows(cont)("numero_caixa")
                        Lancamento.Acrescimo = "0"
                        Lancamento.Desconto = "0"
                        Lancamento.Liquido = dt.Rows(cont)("valor")
                        Lancamento.DataVencimento = dt.Rows(cont)("data_base")
                        Lancamento.CodigoCliente = dt.Rows(cont)("codigo_cliente")
                        Lancamento.NomeClienteFantasia = dt.Rows(cont)("nome_cliente")
                        Lancamento.RazaoSocialCliente = ""
                        ' A failed write stops the loop, and the entries already written on this
                        ' pass are marked deleted so the next opening imports all payments again.
                        If GravaLancamentoFinanceiro(False) = False Then
                            Throw New Exception("Error ao gravar registro no setor financeiro,operação cancelada!")
                        End If
                    Next
                    importando = False
                End If
            End If
            'para servir como base de recontagem
            dtGrid = New DataTable
            dtGrid.Columns.Add("id", GetType(Double))
            dtGrid.Columns.Add("id Credor", GetType(Double))
            dtGrid.Columns.Add("Setor Cadastro Credor", GetType(String))
            dtGrid.Columns.Add("Fantasia", GetType(String))
            dtGrid.Columns.Add("Razão", GetType(String))
            dtGrid.Columns.Add("Valor", GetType(Double))
            dtGrid.Columns.Add("Observação", GetType(String))
            dtGrid.Columns.Add("Plano Despesa 1", GetType(String))
            dtGrid.Columns.Add("Plano Despesa 2", GetType(String))
            dtGrid.Columns.Add("Plano Despesa 3", GetType(String))
            dtGrid.Columns.Add("Plano Despesa 4", GetType(String))
            dtGrid.Columns.Add("id Banco", GetType(Double))
            dtGrid.Columns.Add("Instituição", GetType(String))
            dtGrid.Columns.Add("id Forma Pagamento", GetType(Double))
            dtGrid.Columns.Add("Forma Pagamento", GetType(String))
            dtGrid.Columns.Add("Espécie", GetType(String))
            dtGrid.Columns.Add("Plano Receita 1", GetType(String))
            dtGrid.Columns.Add("Plano Receita 2", GetType(String))
            dtGrid.Columns.Add("Plano Receita 3", GetType(String))
            dtGrid.Columns.Add("Plano Receita 4", GetType(String))
            dtGrid.Columns.Add("Data Emissão", GetType(DateTime))
            dtGrid.Columns.Add("Data Pagamento", GetType(DateTime))
            ' Re-read after any import so the grid includes the entries just written, in id order.
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_fechamento='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "' and credito_debito='DEBITO' order by id asc")
            If dt.Rows.Count > 0 Then
                For pos = 0 To dt.Rows.Count - 1
                    ' Columns come from differently named fields: the credor columns take
                    ' iddevedorpag, devedorpag and razao_pagamento, Forma Pagamento and Espécie
                    ' take id_credordevedor, fantasia and razao, and the expense plans come from
                    ' the plano*desconto fields.
                    dtGrid.Rows.Add(dt.Rows(pos)("id"), dt.Rows(pos)("iddevedorpag"), dt.Rows(pos)("setor_cadastropag"), dt.Rows(pos)("devedorpag"), dt.Rows(pos)("razao_pagamento"), dt.Rows(pos)("valor_bruto"), dt.Rows(pos)("observacao"), dt.Rows(pos)("plano1desconto"), dt.Rows(pos)("plano2desconto"), dt.Rows(pos)("plano3desconto"), dt.Rows(pos)("plano4desconto"), dt.Rows(pos)("id_banco"), dt.Rows(pos)("banco"), dt.Rows(pos)("id_credordevedor"), dt.Rows(pos)("fantasia"), dt.Rows(pos)("razao"), dt.Rows(pos)("plano1"), dt.Rows(pos)("plano2"), dt.Rows(pos)("plano3"), dt.Rows(pos)("plano4"), dt.Rows(pos)("data_base_abertura"), dt.Rows(pos)("data_compensacao"))
                Next
            End If
            Return dtGrid
        Catch ex As Exception
            ' The update is parameterised and stamps the operator and time; if it fails itself,
            ' its exception replaces the original one.
            If importando Then
                MdlFuncoesGerais.ConsultaMysqlParametros("update gw_financeiro_preconciliacao set excluido=1,codigo_operador=@p0,nome_operador=@p1,data_atualizacao=@p2 where excluido=0 and idloja=@p3 and numero_fechamento=@p4 and credito_debito='DEBITO'", MdlFuncoesGerais.CodigoUsuarioAbertura, MdlFuncoesGerais.NomeUsuarioAbertura, MdlFuncoesGerais.ObterDataHoraPadraoMysql, _idLojaCadastro, _numeroFechamento)
            End If
            ' Callers receive only the message text in a new exception, without the original type
            ' or stack.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Marks deleted the entry whose id is in Lancamento.IdLancamentoFinanceiro, stamping operator
    ''' and time. It returns True whenever the update raises no error, even when no row matches, so
    ''' the caller must set that id first.
    ''' </summary>
    Public Function ExcluirLancamentoFinanceiro() As Boolean
        Try
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set excluido=1,codigo_operador='" & MySqlHelper.EscapeString(If(MdlFuncoesGerais.CodigoUsuarioAbertura, "")) & "',nome_operador='" & MySqlHelper.EscapeString(If(MdlFuncoesGerais.NomeUsuarioAbertura, "")) & "',data_atualizacao='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "' where id='" & MySqlHelper.EscapeString(If(Lancamento.IdLancamentoFinanceiro, "")) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the closing may proceed; otherwise it throws with a message naming the
    ''' first problem found, checking both credit and debit entries.
    ''' </summary>
    Public Function VerificaPendeciaConciliacao() As Boolean
        Try
            Dim cont As Integer
            Dim dt As DataTable
            dt = New DataTable
            CarregaVariaveisFechamento()
            ' Only a positive system net value or positive payments require entries. With both at
            ' 0, nothing is queried and True is returned, while _pagamentos = 50 with no live
            ' entries throws the message below.
            If (_sistemaValorLiquido > 0 Or _pagamentos > 0) Then
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_fechamento='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "'")
                If dt.Rows.Count > 0 Then
                    For cont = 0 To dt.Rows.Count - 1
                        ' Entries with no credit/debit side are physically deleted rather than
                        ' checked, and those deletions stay done even if a later row throws.
                        If dt.Rows(cont)("credito_debito") = "" Then
                            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("delete from gw_financeiro_preconciliacao where id='" & dt.Rows(cont)("id") & "'")
                        Else
                            ' The checks run in this order, so the first missing item on the first
                            ' incomplete row decides the message.
                            If CDbl(dt.Rows(cont)("id_credordevedor")) <= 0 Or dt.Rows(cont)("fantasia") = "" Or dt.Rows(cont)("razao") = "" Then
                                dt = Nothing
                                Throw New Exception("Necessário informar a forma de Recebimento/Pagamento,operação cancelada!")
                            End If
                            If dt.Rows(cont)("plano1") = "" Or dt.Rows(cont)("plano2") = "" Then
                                dt = Nothing
                                Throw New Exception("Plano de conta não informado,operação cancelada!")
                            End If
                            If CDbl(dt.Rows(cont)("valor_bruto")) <= 0 Then
                                dt = Nothing
                                Throw New Exception("Valor Bruto inválido,operação cancelada!")
                            End If
                            If CDbl(dt.Rows(cont)("liquido")) <= 0 Then
                                dt = Nothing
                                Throw New Exception("Valor Líquido,operação cancelada!")
                            End If
                            If CDbl(dt.Rows(cont)("id_banco")) <= 0 Or dt.Rows(cont)("banco") = "" Then
                                dt = Nothing
                                Throw New Exception("Banco não informado,operação cancelada!")
                            End If
                            ' Debit entries must also carry the expense plans and the payee, the
                            ' fields the grid shows as Plano Despesa and credor.
                            If dt.Rows(cont)("credito_debito") = "DEBITO" Then
                                If dt.Rows(cont)("plano1desconto") = "" Or dt.Rows(cont)("plano2desconto") = "" Then
                                    dt = Nothing
                                    Throw New Exception("Plano de conta Despesa não informado,operação cancelada!")
                                End If
                                If CDbl(dt.Rows(cont)("iddevedorpag")) <= 0 Or dt.Rows(cont)("devedorpag") = "" Then
                                    dt = Nothing
                                    Throw New Exception("Credor do pagamento não informado,operação cancelada!")
                                End If
                            End If
                        End If
                    Next
                Else
                    'caso não,exista o lançamento da abertura e sim uma diferença,não vamos permitir que continue,visto que não será realizada a conciliação do caixa,não podendo haver diferença nessa conciliação
                    Throw New Exception("Necessário lançar os valores do caixa,operação cancelada!")
                End If
            End If
            dt = Nothing
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
