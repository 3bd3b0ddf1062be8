Imports MeltaNo.MdlFuncoesGeraisSqlitePosVenda
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports WebSocketSharp
Imports System.Drawing.Printing

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Alterar quantidade do produto inserido na lista de produtos vendidos"
    Private Sub AlteracaoQtd()
        Try
            If GridView1.RowCount > 0 Then
                Dim row As DataRow = GridView1.GetFocusedDataRow()
                If IsNothing(row) = False Then
                    If row("Combo").ToString() > 0 Or row("Combo Itens").ToString() > 0 Then
                        Dim auxcombo As String = ""
                        'descobrir qual produto de combo foi selecionada, o produto mestre ou um sub item
                        If row("Combo").ToString() > 0 Then
                            NumeroGeralBase = row("Combo").ToString()
                        Else
                            NumeroGeralBase = row("Combo Itens").ToString()
                        End If
                        'selecionar o codigo e a quantidade pra gravar novamente
                        AuteracaoCombo = True
                        Dim dt As New DataTable
                        Select Case ModuloVendaGeral
                            Case "BALCAO"
                                dt = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,qtd from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and combo='" & NumeroGeralBase & "'", 1, 30, True)
                            Case "CARTAO", "MESA"
                                dt = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,qtd from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and combo='" & NumeroGeralBase & "'", 1, 30, True)
                        End Select
                        If dt.Rows.Count > 0 Then
                            txtcodigo.Text = dt.Rows(0)("codigo_produto")
                            txtqtd.Text = dt.Rows(0)("qtd")
                        Else
                            AuteracaoCombo = False
                            MsgBox("Não foi possível selecionar o combo,operação cancelada!", vbCritical, "Cydarel")
                            Exit Sub
                        End If
                        'gravar o produto
                        GravaProdutoVenda()
                        AuteracaoCombo = False
                        'apagar o combo depois de inserir novamente
                        Select Case ModuloVendaGeral
                            Case "BALCAO"
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where combo='" & NumeroGeralBase & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id_combo='" & NumeroGeralBase & "'", 1, 30, True)
                            Case "CARTAO", "MESA"
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where combo='" & NumeroGeralBase & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where id_combo='" & NumeroGeralBase & "'", 1, 30, True)
                        End Select
                        NumeroGeralBase = ""
                        'atualizar os itens da tabela
                        CarregaProdutosVendidos()
                        NovoProdutoBalcao()
                        BloquearTecladoMouse(False)
                        prbbarra.Visibility = BarItemVisibility.Never
                        AuteracaoCombo = False
                        NumeroGeralBase = ""
                    Else

                        'se eh complemento de produto
                        If row("Complemento").ToString() = "1" Then
                            'inserir o produto que foi complementado 
                            AuteracaoCombo = True
                            txtcodigo.Text = row("Código").ToString
                            txtqtd.Text = row("Qtd").ToString
                            GravaProdutoVenda()
                            'dar baixa nos produtos do complemento    
                            txtcodigo.Text = row("Código").ToString
                            txtqtd.Text = row("Qtd").ToString
                            Dim dt3 As New DataTable
                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    dt3 = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
                                Case "CARTAO", "MESA"
                                    dt3 = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
                            End Select
                            If dt3.Rows.Count > 0 Then
                                IdProdutoMontagem = dt3.Rows(0)("id")
                            Else
                                MsgBox("Não foi possível selecionar o id do complemento,operação cancelada!", vbCritical, "Cydarel")
                                Exit Sub
                            End If

                            Dim dt2 As New DataTable
                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    dt2 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and id_master='" & row("Id").ToString() & "'", 1, 30, True)
                                Case "CARTAO", "MESA"
                                    dt2 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and id_master='" & row("Id").ToString() & "'", 1, 30, True)
                            End Select
                            If dt2.Rows.Count > 0 Then
                                For iprod As Integer = 0 To dt2.Rows.Count - 1
                                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_montagem_pre (idloja,numero_caixa,datahora,codigo_operador,nome_operador,id_master,codigo_montagem,obs,descricao,unitario,qtd,total,und,grupo,subgrupo,local) values ('" & Idloja & "','" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & EscaparTextoMysql(CodigoUsuarioAbertura) & "','" & EscaparTextoMysql(NomeUsuarioAbertura) & "','" & IdProdutoMontagem & "','" & EscaparTextoMysql(dt2.Rows(iprod)("codigo_produto")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("obs")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("descricao_produto")) & "','" & FormataMoedaMysql(dt2.Rows(iprod)("unitario")) & "','" & FormataMoedaMysql(dt2.Rows(iprod)("qtd")) & "','" & FormataMoedaMysql(dt2.Rows(iprod)("total")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("unidade")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("grupo")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("subgrupo")) & "','" & EscaparTextoMysql(dt2.Rows(iprod)("local_impressao")) & "')", 1, 30, True)
                                Next
                            End If

                            'excluir os complementos e o master
                            'excluir a orignal

                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id='" & row("Id").ToString() & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id_master='" & row("Id").ToString() & "'", 1, 30, True)
                                Case "CARTAO", "MESA"
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where id='" & row("Id").ToString() & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where id_master='" & row("Id").ToString() & "'", 1, 30, True)
                            End Select

                            'abrir e seleciona o complemento
                            frm_complemento.ShowDialog()
                            txtcodigo.Text = ""
                            txtqtd.Text = ""
                            CarregaProdutosVendidos()
                            AuteracaoCombo = False

                        ElseIf row("Pizza").ToString() > 0 Or (CDbl(row("Pizza Pedaco").ToString()) And row("Borda").ToString() = 0) > 0 Then
                            'se eh pizza
                            'zerar o temp da pizza alterada
                            frm_pizza.ZeraTemp()
                            Dim dt4 As New DataTable
                            Dim idpizzamaster As Double = 0
                            If row("Pizza").ToString() > 0 Then
                                idpizzamaster = row("Pizza").ToString()
                            Else
                                idpizzamaster = row("Pizza Pedaco").ToString()
                            End If
                            AuteracaoCombo = True
                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    dt4 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscaparTextoMysql(lblnumeropedido.Caption) & "' and (pizza_master='" & idpizzamaster & "' or id_pizza_master='" & idpizzamaster & "')", 1, 30, True)
                                Case "CARTAO", "MESA"
                                    dt4 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscaparTextoMysql(lblnumeropedido.Caption) & "' and (pizza_master='" & idpizzamaster & "' or id_pizza_master='" & idpizzamaster & "')", 1, 30, True)
                            End Select
                            If dt4.Rows.Count > 0 Then
                                For ipiz As Integer = 0 To dt4.Rows.Count - 1
                                    If ModuloVendaGeral = "BALCAO" Then
                                        If dt4.Rows(ipiz)("pizza") = "1" Or CDbl(dt4.Rows(ipiz)("pizza_master")) > 0 And dt4.Rows(ipiz)("borda") = "0" Then
                                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizzatemp (idloja,numero_caixa,codigo,descricao,qtd,unitario,desconto,total,codigo_operador,nome_operador,obs) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("codigo_produto")) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("descricao_produto")) & "','" & FormataMoedaMysql3Casas(dt4.Rows(ipiz)("qtd")) & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & "0" & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & EscaparTextoMysql(CodigoUsuarioAbertura) & "','" & EscaparTextoMysql(NomeUsuarioAbertura) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("obs")) & "')", 1, 30, True)
                                        Else
                                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizza_complemento (idloja,numero_caixa,codigo,descricao,qtd,unitario,total,codigo_operador,nome_operador,obs) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("codigo_produto")) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("descricao_produto")) & "','" & "1" & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & EscaparTextoMysql(CodigoUsuarioAbertura) & "','" & EscaparTextoMysql(NomeUsuarioAbertura) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("obs")) & "')", 1, 30, True)
                                        End If
                                    ElseIf ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                                        If dt4.Rows(ipiz)("pizza") = "1" Or CDbl(dt4.Rows(ipiz)("pizza_master")) > 0 And dt4.Rows(ipiz)("borda") = "0" Then
                                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizzatemp (idloja,numero_caixa,codigo,descricao,qtd,unitario,desconto,total,codigo_operador,nome_operador,obs) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("codigo_produto")) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("descricao_produto")) & "','" & FormataMoedaMysql3Casas(dt4.Rows(ipiz)("qtd")) & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & "0" & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & EscaparTextoMysql(CodigoUsuarioAbertura) & "','" & EscaparTextoMysql(NomeUsuarioAbertura) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("obs")) & "')", 1, 30, True)
                                        Else
                                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizza_complemento (idloja,numero_caixa,codigo,descricao,qtd,unitario,total,codigo_operador,nome_operador,obs) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("codigo_produto")) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("descricao_produto")) & "','" & "1" & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & FormataMoedaMysql(dt4.Rows(ipiz)("unitario")) & "','" & EscaparTextoMysql(CodigoUsuarioAbertura) & "','" & EscaparTextoMysql(NomeUsuarioAbertura) & "','" & EscaparTextoMysql(dt4.Rows(ipiz)("obs")) & "')", 1, 30, True)
                                        End If

                                    End If
                                Next
                            Else
                                AuteracaoCombo = False
                                MsgBox("Não foi possível selecionar os dados da pizza,operação cancelada!", vbCritical, "Cydarel")
                                Exit Sub
                            End If


                            Select Case ModuloVendaGeral
                                Case "BALCAO"
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and baixa=0 and id_pizza_master='" & idpizzamaster & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and baixa=0 and pizza_master='" & idpizzamaster & "'", 1, 30, True)
                                Case "CARTAO", "MESA"
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and id_pizza_master='" & idpizzamaster & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and baixa=0 and pizza_master='" & idpizzamaster & "'", 1, 30, True)
                            End Select

                            frm_pizza.ShowDialog()
                            AuteracaoCombo = False
                            CarregaProdutosVendidos()
                        Else
                            'verificar se o pedido ja foi finalizado
                            If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                                If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                                    If row("Finalizado").ToString() = "1" Then
                                        Exit Sub
                                    End If
                                End If
                            End If

                            frm_alterar_qtd.ShowDialog()
                            CarregaProdutosVendidos()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Function EscaparTextoMysql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(valor.ToString())
    End Function
#End Region
End Class
