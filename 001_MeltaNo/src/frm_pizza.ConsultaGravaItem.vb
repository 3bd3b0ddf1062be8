Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ConsultaProduto(ByVal CodigoProduto As String, ByVal eComplemento As Boolean)
        Try
            If IsNumeric(CodigoProduto) = True Then
                Dim valorcalculado As Double = 0
                Dim dt As New DataTable


                If eComplemento = False Then
                    dt = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao,valor_venda from gw_produto where nao_visualizar=0 and excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and pizza=1", 1, 30)
                Else
                    dt = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao,valor_venda from gw_produto where nao_visualizar=0 and excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "' and borda=1", 1, 30)
                End If

                If dt.Rows.Count > 0 Then
                    valorcalculado = dt.Rows(0)("valor_venda")

                    'Seleciona tabela de preco perfil entrega De acourdo como configuração

                    If ModuloVendaGeral = "DELIVERY" Then
                        Dim selecionatabela As Boolean = ConfiguracaoSistema.Geral.TabelaPrecoDelivery And ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 And ConfiguracaoSistema.Vendas.DeliveryNomeTabela <> ""

                        If selecionatabela = True Then
                            Try
                                tabelaPreco = New cls_tabela_preco
                                tabelaPreco.IdLojaCadadastro = Idloja
                                tabelaPreco.Titulo = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
                                tabelaPreco.NumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela
                                valorcalculado = tabelaPreco.CalculaValorUnitario(dt.Rows(0)("codigo"))
                                tabelaPreco = Nothing
                            Catch ex As Exception
                                tabelaPreco = Nothing
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                        End If


                    End If


                    If eComplemento = False Then

                        lbldescricao.Text = dt.Rows(0)("descricao")
                        lblunitario.Text = FormataMoedaBrasil2CasasDecimais(valorcalculado)
                    Else
                        lbldescricaocomplemento.Text = dt.Rows(0)("descricao")
                        lblunitariocomplemento.Text = FormataMoedaBrasil2CasasDecimais(valorcalculado)
                    End If
                Else
                    If eComplemento = False Then
                        lbldescricao.Text = ""
                        lblunitario.Text = ""
                    Else
                        lbldescricaocomplemento.Text = ""
                        lblunitariocomplemento.Text = ""
                    End If

                End If
                dt = Nothing
            Else
                If eComplemento = False Then
                    lbldescricao.Text = ""
                    lblunitario.Text = ""
                Else
                    lbldescricaocomplemento.Text = ""
                    lblunitariocomplemento.Text = ""
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    Public Sub GravaItem()
        Try
            If IsNumeric(txtcodigo.Text) = True Then
                If grdViewListaVendidos.RowCount = 4 Then
                    txtcodigo.Text = ""
                    lbldescricao.Text = ""
                    lblunitario.Text = ""
                    MsgBox("Máximo de 4 pedaços,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtcodigo.Select()
                    Exit Sub
                End If

                If lbldescricao.Text = "" Then
                    MsgBox("Selecione o produto!", MsgBoxStyle.Critical, "Gw")
                    txtcodigo.Select()
                    Exit Sub
                End If


                Dim v As Integer
                Dim frac As String = ""


                If grdViewListaVendidos.RowCount = 0 Then v = 1 : frac = "1"
                If grdViewListaVendidos.RowCount = 1 Then v = 2 : frac = "0.5"
                If grdViewListaVendidos.RowCount = 2 Then v = 3 : frac = "0.333"
                If grdViewListaVendidos.RowCount = 3 Then v = 4 : frac = "0.250"


                Dim valorpizza As Double = lblunitario.Text
                ' verifica a forma de cobraça da pizza

                If PizzaCobranca = "1" Then 'valor 1 ,maior valor de pizza

                    valorpizza = lblunitario.Text
                Else
                    valorpizza = lblunitario.Text
                End If


                RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizzatemp (idloja,numero_caixa,codigo,descricao,qtd,unitario,desconto,total,codigo_operador,nome_operador,obs) values ('" & Idloja & "','" & NumeroCaixa & "','" & txtcodigo.Text & "','" & TextoSql(lbldescricao.Text) & "','" & frac & "','" & FormataMoedaMysql(lblunitario.Text) & "','" & "0" & "','" & FormataMoedaMysql(valorpizza) & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(StrObsProdutoLancamento) & "')", 1, 30)
                CarregaPizza()


                txtcodigo.Text = ""
                lbldescricao.Text = ""
                lblunitario.Text = ""
                txtcodigo.Select()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Shared Function TextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub CarregaPizza()
        Try
            StrObsProdutoLancamento = ""
            Dim l As Integer = 1
            Dim total As Double = 0
            grdControlListaVendidos.DataSource = Nothing
            Dim dtitens, Listagem As New DataTable
            Listagem.Columns.Add("Excluir", GetType(String))
            Listagem.Columns.Add("Código", GetType(Double))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Qtd", GetType(String))
            Listagem.Columns.Add("Valor", GetType(Double))
            Listagem.Columns.Add("Obs", GetType(String))
            Listagem.Columns.Add("id", GetType(Double))


            dtitens = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pizzatemp where numero_caixa='" & NumeroCaixa & "' order by unitario asc", 1, 30)

            If dtitens.Rows.Count > 0 Then
                For i As Integer = 0 To dtitens.Rows.Count - 1


                    If PizzaCobranca = "1" Then
                        'verifica o maior valor
                        If total < dtitens.Rows(i)("unitario") Then 'menor valor da pizza ou primeira entrando na pizza
                            total = dtitens.Rows(i)("unitario")

                        End If


                        Listagem.Rows.Add(dtitens.Rows(i)("id"), dtitens.Rows(i)("codigo"), dtitens.Rows(i)("descricao"), dtitens.Rows(i)("qtd"), dtitens.Rows(i)("unitario"), dtitens.Rows(i)("obs"), dtitens.Rows(i)("id"))


                    Else
                        Select Case dtitens.Rows.Count - 1

                            Case 0
                                total = dtitens.Rows(i)("unitario")
                            Case 1

                                total = total + CDbl(0.5 * dtitens.Rows(i)("unitario"))
                            Case 2

                                If i = 2 Then
                                    total = total + CDbl(0.334 * dtitens.Rows(i)("unitario"))
                                Else
                                    total = total + CDbl(0.333 * dtitens.Rows(i)("unitario"))
                                End If

                            Case 3

                                total = total + CDbl(0.25 * dtitens.Rows(i)("unitario"))

                        End Select
                        Listagem.Rows.Add(dtitens.Rows(i)("id"), dtitens.Rows(i)("codigo"), dtitens.Rows(i)("descricao"), dtitens.Rows(i)("qtd"), dtitens.Rows(i)("unitario"), dtitens.Rows(i)("obs"), dtitens.Rows(i)("id"))


                    End If


                Next
            End If
            dtitens = Nothing
            grdControlListaVendidos.DataSource = Listagem
            grdViewListaVendidos.OptionsView.ShowGroupPanel = False
            lbltotalpizza.Text = FormataMoedaBrasil2CasasDecimais(total)
            lbltotalcomplemento.Text = "0,00"
            lbltotal.Text = FormataMoedaBrasil2CasasDecimais(total + lbltotalcomplemento.Text)
            CarregaComplemento()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    Private Sub txtcodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        If LocalSelecao <> "PIZZA" Then
            LocalSelecao = "PIZZA"
            CarregaSubGrupos()
            CarregaDadosProduto()
        End If
    End Sub

    Private Sub txtcodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then

            If IsNumeric(txtcodigo.Text) = True Then
                GravaItem()
            Else
                txtcodigocomplemento.Select()

            End If

        End If
    End Sub

    Private Sub grdControlSubGrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlSubGrupo.Click
        CarregaDadosProduto()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        FinalizaPizza()
    End Sub

End Class
