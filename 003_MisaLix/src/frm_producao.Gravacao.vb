Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CarregaInformacoesFormProducao()
        Try
            If grdViewProducaoPendente.RowCount > 0 Then
                Dim rowProducaoPendente As DataRow = grdViewProducaoPendente.GetFocusedDataRow
                If Not IsNothing(rowProducaoPendente) Then
                    cadastroProducao.idLojaCadastro = mdllicenca.Idloja
                    txtNumeroProducao.Text = rowProducaoPendente("Nº de Produção").ToString
                    If IsNothing(cadastroProducao.CarregaInformacoesProducao(rowProducaoPendente("Nº de Produção").ToString)) Then
                        Novo()
                    Else
                        txtCodigoSetorEstoqueSaida.Text = cadastroProducao.codigoSetorEstoqueSaida
                        txtDescricaoEstoqueSaida.Text = cadastroProducao.descricaoSetorEstoqueSaida
                        txtCodigoSetorEstoqueEntrada.Text = cadastroProducao.codigoSetorEstoqueEntrada
                        txtDescricaoEstoqueEntrada.Text = cadastroProducao.descricaoSetorEstoqueEntrada
                        CarregaInformacoesGridProdutoProducao()
                        dtgProducao.Enabled = False
                        txtCodigoSetorEstoqueSaida.Enabled = False
                        txtDescricaoEstoqueSaida.Enabled = False
                        txtCodigoSetorEstoqueEntrada.Enabled = False
                        txtDescricaoEstoqueEntrada.Enabled = False
                        TabControlProdutoProducao.SelectedTabPage = aba_producao
                        txtDescricaoEstoqueSaida.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Gravar()
        Try
            If Not IsNumeric(txtNumeroProducao.Text) Then
                txtNumeroProducao.Text = 0
            End If
            If txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Necessário informar o Setor de Origem. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                txtDescricaoEstoqueSaida.Focus()
                Return
            End If
            If txtDescricaoEstoqueEntrada.Text = "" Then
                MsgBox("Necessário informar o Setor de Destino. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                txtDescricaoEstoqueEntrada.Focus()
                Return
            End If
            If Not IsNumeric(txtCodigoProduto.Text) Then
                MsgBox("Necessário informar o código do produto válido. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                txtCodigoProduto.Focus()
                Return
            End If
            If txtDescricaoProduto.Text = "" Then
                MsgBox("Necessário informar a descrição do produto válido. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                txtDescricaoProduto.Focus()
                Return
            End If
            If Not IsNumeric(txtQuantidadeProducao.Text) Then
                txtQuantidadeProducao.Text = 1
            End If
            If txtQuantidadeProducao.Text <= 0 Then
                MsgBox("Quantidade Inválida", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                txtQuantidadeProducao.Focus()
                Return
            End If
            If Not IsDate(dtgProducao.EditValue) Then
                MsgBox("Data de produção inválida!", MsgBoxStyle.Critical, "Gw")
                dtgProducao.Focus()
                Return
            ElseIf CDate(dtgProducao.EditValue) > Date.Now.Date Then
                MsgBox("Data de produção inválida!", MsgBoxStyle.Critical, "Gw")
                dtgProducao.Focus()
                Return
            End If
            cadastroProducao.numeroProducao = CDbl(txtNumeroProducao.Text)
            cadastroProducao.codigoProdutoProducao = txtCodigoProduto.Text
            cadastroProducao.descricaoProdutoProducao = txtDescricaoProduto.Text
            cadastroProducao.descricaoSetorEstoqueSaida = txtDescricaoEstoqueSaida.Text
            cadastroProducao.descricaoSetorEstoqueEntrada = txtDescricaoEstoqueEntrada.Text
            cadastroProducao.TipoQtd = txtTipoQtd.Text
            cadastroProducao.dataProducao = dtgProducao.EditValue
            cadastroProducao.qtd = txtQuantidadeProducao.Text
            cadastroProducao.dataVencimento = IIf(Not IsDate(dtpDataVencimento.EditValue), Date.MinValue, dtpDataVencimento.EditValue)
            txtNumeroProducao.Text = cadastroProducao.Gravar()
            cadastroProducao.GravaInsumos()
            dtgProducao.Enabled = False
            txtCodigoSetorEstoqueSaida.Enabled = False
            txtDescricaoEstoqueSaida.Enabled = False
            txtCodigoSetorEstoqueEntrada.Enabled = False
            txtDescricaoEstoqueEntrada.Enabled = False
            LimparCamposProdutos()
            CarregaInformacoesGridProdutoProducao()
            Me.Enabled = True
            txtCodigoProduto.Focus()
        Catch ex As Exception
            If ex.Message = "Insumo para este produto não encontrado para produção. Operação cancelada." Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Else
                MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            End If
        End Try
    End Sub

    Private Sub PesquisaProduto()
        Try
            If txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Selecione o estoque de saida!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueSaida.Focus()
                Return
            End If
            If txtDescricaoEstoqueEntrada.Text = "" Then
                MsgBox("Selecione o estoque de Entrada!", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueEntrada.Focus()
                Return
            End If
            cadastroProducao.idLojaCadastro = mdllicenca.Idloja
            cadastroProducao.codigoProdutoProducao = txtCodigoProduto.Text
            cadastroProducao.descricaoSetorEstoqueEntrada = txtDescricaoEstoqueEntrada.Text
            cadastroProducao.dataProducao = If(IsDate(dtgProducao.EditValue), CDate(dtgProducao.EditValue), Date.Now.Date)
            If Not cadastroProducao.PesquisaProduto() Then
                txtDescricaoProduto.Text = ""
                txtTipoQtd.Text = ""
                txtRendimentoReceita.Text = ""
                txtQuantidadeEstoqueAtual.Text = ""
            Else
                If Not IsDate(dtgProducao.EditValue) Then
                    dtgProducao.EditValue = Date.Now.Date
                End If
                historicoEstoque.Produto.IdLojaCadastro = mdllicenca.Idloja
                historicoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
                historicoEstoque.Produto.SetorEstoque = txtDescricaoEstoqueSaida.Text
                historicoEstoque.Data.DataEstoque = dtgProducao.EditValue
                Try
                    historicoEstoque.ObterQuantidadeProduto(True)
                    txtQuantidadeEstoqueAtual.Text = historicoEstoque.Produto.QtdUndVenda
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
                txtDescricaoProduto.Text = cadastroProducao.descricaoProdutoProducao
                txtDias.Text = IIf(cadastroProducao.diasVencimento = 0, "", cadastroProducao.diasVencimento)
                dtpDataVencimento.Text = IIf(cadastroProducao.dataVencimento = CDate(DateTime.MinValue), "", cadastroProducao.dataVencimento)
                txtTipoQtd.Text = cadastroProducao.TipoQtd
                txtRendimentoReceita.Text = cadastroProducao.rendimentoReceita
                txtCodigoProduto.Focus()
            End If
        Catch ex As Exception
            If ex.Message = "Produto Não contém Ficha Técnica." Then
                MsgBox("Produto Não contém Ficha Técnica.", MsgBoxStyle.Critical, "Gw")
                Return
            Else
                MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            End If
        End Try
    End Sub

    Private Sub SelecionaLinhaProducao()
        Try
            If grdViewProdutoProducao.RowCount > 0 Then
                Dim row As DataRow = grdViewProdutoProducao.GetFocusedDataRow
                If Not IsNothing(row) Then
                    txtCodigoProduto.Text = row("Código").ToString
                    txtQuantidadeProducao.Text = FormataMoedaBrasil2CasasDecimais(row("Quantidade").ToString)
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub GravaProdutosInsumos(vCodigoProduto As Double, vQtd As Double)
        Try
            Dim custo, custoUni, custoTotal, qtdIns, qtd As Double
            Dim codigoBarras, nomeProduto, grupo, subGrupo, und, vUnd As String
            Dim i As Integer = 0
            Dim linha As Integer
            Dim tabela1 As New DataTable
            Dim tabela2 As New DataTable
            Dim tabela3 As New DataTable

            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_producaoinsumos WHERE idloja='" & mdllicenca.Idloja & "' AND numero_producao = '" & MySqlHelper.EscapeString(txtNumeroProducao.Text) & "' AND codigo_produto_principal = '" & vCodigoProduto & "'")

            tabela1 = RealizaConecaoMysqlDataTable("select * from gw_produto where idloja='" & mdllicenca.Idloja & "' and codigo='" & vCodigoProduto & "' and producao = 1 order by id desc limit 1")
            If tabela1.Rows.Count > 0 Then
                grupo = tabela1.Rows(0)("Grupo")
                subGrupo = tabela1.Rows(0)("Subgrupo")
                vUnd = tabela1.Rows(0)("Und_Venda")
                tabela2 = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where idloja='" & mdllicenca.Idloja & "' and codigo_produtomaster='" & vCodigoProduto & "'  and excluido = 0")

                If tabela2.Rows.Count > 0 Then
                    For linha = 0 To tabela2.Rows.Count - 1
                        custo = 0
                        qtdIns = 0
                        und = ""
                        tabela3 = RealizaConecaoMysqlDataTable("select id, codigo, preco_compra, fator_conversao, und_venda from gw_produto where excluido = 0 and idloja='" & mdllicenca.Idloja & "' and codigo='" & MySqlHelper.EscapeString(tabela2.Rows(linha).Item("codigo_insumo").ToString) & "' order by id desc limit 1")
                        If tabela3.Rows.Count > 0 Then
                            custo = tabela3.Rows(0).Item("Preco_compra")
                            qtdIns = tabela3.Rows(0)("fator_conversao")
                            und = tabela3.Rows(0)("und_venda")
                        End If
                        qtd = vQtd * tabela2.Rows(linha)("Qtd")
                        custoUni = IIf(qtdIns = 0, 0, custo / qtdIns)
                        custoTotal = custoUni * qtd
                        RealizaConecaoMysqlDataTable("insert into gw_estoque_producaoinsumos (numero_producao,numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_base,finalizado,codigo_produto_principal,codigo_produto,descricao_produto,und,qtd,custo,setor_origem,setor_destino, unitario) values ('" & MySqlHelper.EscapeString(txtNumeroProducao.Text) & "', '" & mdllicenca.NumeroCaixa & "', '" & mdllicenca.Idloja & "', '" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "', '" & ObterDataHoraPadraoMysql() & "', '" & FormataDataMysql(dtgProducao.EditValue) & "', '" & i & "', '" & vCodigoProduto & "', '" & MySqlHelper.EscapeString(tabela2.Rows(linha).Item("codigo_insumo").ToString) & "', '" & MySqlHelper.EscapeString(tabela2.Rows(linha).Item("descricao_insumo").ToString) & "', '" & und & "', '" & FormataMoedaMysql(qtd) & "', '" & FormataMoedaMysql(custoTotal) & "', '" & MySqlHelper.EscapeString(txtDescricaoEstoqueSaida.Text) & "', '" & MySqlHelper.EscapeString(txtDescricaoEstoqueEntrada.Text) & "', '" & FormataMoedaMysql(custoUni) & "')")
                    Next
                End If
            Else
                MsgBox("Insumo para este produto não encontrado para produção. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Return
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub ExpandirProducaoPendentes()
        Try
            grdViewProducaoPendente.OptionsPrint.ExpandAllDetails = True
            grdViewProducaoPendente.OptionsPrint.ExpandAllGroups = True
            ExpandAllRows(grdViewProducaoPendente)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Public Sub ExpandAllRows(ByVal View As GridView)
        View.BeginUpdate()
        Try
            Dim rowCount As Integer = View.DataRowCount
            For i As Integer = 0 To rowCount - 1
                View.SetMasterRowExpanded(i, True)
            Next i
        Finally
            View.EndUpdate()
        End Try
    End Sub
End Class
