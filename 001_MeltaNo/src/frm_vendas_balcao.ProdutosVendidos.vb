Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Sub CarregaProdutosVendidos()
        Try
            Call BloquearTecladoMouse(True)
            GridControl1.DataSource = Nothing
            txtcartao.Enabled = False
            'carrega a venda no grid
            Dim TabVendas As DataTable
            Dim TabCartaoAgrupadoConsulta As DataTable
            Dim TabCartaoAgrupado As DataTable
            Dim atendente As String
            Dim modulo As String
            Dim localizacao As String
            Dim sqlwhere As String
            Dim VendasSubTotal As Double
            Dim VendasAcrescimo As Double
            Dim VendasDesconto As Double = 0.0
            Dim VendasTotal As Double
            Dim TabGridVenda As DataTable
            Dim VendasServico As Double
            Dim Aleatorio As Integer
            TabGridVenda = New DataTable
            TabGridVenda.Columns.Add("Check", GetType(String))
            TabGridVenda.Columns.Add("id", GetType(Double))
            TabGridVenda.Columns.Add("Código", GetType(Double))
            TabGridVenda.Columns.Add("Produto", GetType(String))
            TabGridVenda.Columns.Add("V.Unitário", GetType(Double))
            TabGridVenda.Columns.Add("Qtd", GetType(Double))
            TabGridVenda.Columns.Add("Und", GetType(String))
            TabGridVenda.Columns.Add("SubTotal", GetType(Double))
            TabGridVenda.Columns.Add("Acréscimo", GetType(Double))
            TabGridVenda.Columns.Add("Desconto", GetType(Double))
            TabGridVenda.Columns.Add("Total", GetType(Double))
            TabGridVenda.Columns.Add("Excluir", GetType(Double))
            TabGridVenda.Columns.Add("Combo", GetType(Double))
            TabGridVenda.Columns.Add("Combo Itens", GetType(Double))
            TabGridVenda.Columns.Add("Complemento", GetType(Double))
            TabGridVenda.Columns.Add("Pizza", GetType(Double))
            TabGridVenda.Columns.Add("Pizza Pedaco", GetType(Double))
            TabGridVenda.Columns.Add("Borda", GetType(Double))
            TabGridVenda.Columns.Add("Finalizado", GetType(Double))
            TabGridVenda.Columns.Add("Atendente", GetType(String))
            TabGridVenda.Columns.Add("Data", GetType(String))
            TabGridVenda.Columns.Add("Terminal", GetType(String))
            TabGridVenda.Columns.Add("Impressão", GetType(String))
            VendasServico = 0
            TabVendas = New DataTable
            TabCartaoAgrupadoConsulta = New DataTable
            TabCartaoAgrupado = New DataTable

            If ModuloCartao = "1" Or _
         ModuloCartaoLancamento = "1" Or _
         ModuloMesaLancamento = "1" Or _
         ModuloMesaLicencao = "1" Then
                If IsNumeric(MesaCartaoInformadoTeclado) = True Then
                    grdControlCartao.DataSource = Nothing
                    If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                        Dim msg As String
                        msg = ConsultaMesaCartaoBloqueado(MesaCartaoInformadoTeclado)
                        If msg <> "LIVRE" Then
                            MsgBox(msg, MsgBoxStyle.Critical, "Gw")
                            Call NovaVenda(False, True)
                            Exit Sub
                        Else
                            msg = VerificaCartaoBloqueado(MesaCartaoInformadoTeclado)
                            If msg <> "OK" Then
                                MsgBox(msg, MsgBoxStyle.Critical, "Gw")
                                Call NovaVenda(False, True)
                                Exit Sub
                            End If
                        End If
                    End If

                    If VendasVerificaMesaCartaoFechado(MesaCartaoInformadoTeclado, False) Then
                        If ModuloCartao = "1" Or _
                       ModuloMesaLicencao = "1" Then
                            If MsgBox("Esta fechada(o) você deseja reabrir?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                                autorizacaoSenha = False
                                FormPrincipalVendas = "caixa_reaberturamesa"
                                If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                                    If Not VendasReabreMesaCartaoFechado(MesaCartaoInformadoTeclado) = True Then
                                        MsgBox("Ocorreu um erro na edição deste cartão!", MsgBoxStyle.Critical, "Gw")
                                        Call NovaVenda(False, True)
                                        Exit Sub
                                    End If
                                End If
                                If autorizacaoSenha = False Then
                                    Call NovaVenda(False, True)
                                    Exit Sub
                                End If
                            Else
                                Call NovaVenda(False, True)
                                Exit Sub
                            End If
                        Else
                            MsgBox("Já foi fechada(o),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Call NovaVenda(False, True)
                            Exit Sub
                        End If

                    End If
                    Dim TabreturnCartaoFechado As DataTable
                    TabreturnCartaoFechado = New DataTable
                    TabreturnCartaoFechado.Columns.Add("cartao", GetType(String))
                    TabreturnCartaoFechado.Columns.Add("fechado", GetType(String))
                    TabCartaoAgrupado = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & MesaCartaoInformadoTeclado & "'", 1, 30, True)
                    If TabCartaoAgrupado.Rows.Count > 0 Then
                        TabCartaoAgrupadoConsulta = Nothing
                        TabCartaoAgrupadoConsulta = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & TabCartaoAgrupado.Rows(0).Item("Numero") & "'", 1, 30, True)
                        If TabCartaoAgrupadoConsulta.Rows.Count > 0 Then
                            For cont = 0 To TabCartaoAgrupadoConsulta.Rows.Count - 1
                                TabreturnCartaoFechado.Rows.Add(TabCartaoAgrupadoConsulta.Rows(cont)("cartao"), "0")
                            Next
                        End If
                    Else
                        TabreturnCartaoFechado.Rows.Add(MesaCartaoInformadoTeclado, "0")
                    End If
                    grdControlCartao.DataSource = TabreturnCartaoFechado
                    If IsNumeric(lblnumeropedido.Caption) = False Then
                        Dim Tab As DataTable
                        Tab = New DataTable
                        Tab = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and baixa=0 and mesa='" & MesaCartaoInformadoTeclado & "'", 1, 30, True)
                        If Tab.Rows.Count > 0 Then
                            lblnumeropedido.Caption = Tab.Rows(0)("numero_pedido")
                        End If
                        Tab = Nothing
                    End If
                    If IsNumeric(MesaCartaoInformadoTeclado) = True Then
                        Call BloqueiaMesaCartao(MesaCartaoInformadoTeclado)
                    End If
                End If
            End If
            Aleatorio = mdlfuncoesgerais.NumeroAleatorio.Next(mdlfuncoesgerais.NumeroInicialAleatorio, mdlfuncoesgerais.NumeroFinalAleatorio)
            sqlwhere = ""
            TabVendas = Nothing
            atendente = "0"
            modulo = ""
            localizacao = ""
            If IsNumeric(lblnumeropedido.Caption) Then
                Select Case ModuloVendaGeral
                    Case "BALCAO"
                        TabVendas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & lblnumeropedido.Caption & "' order by id desc", 1, 30, True)
                    Case "CARTAO", "MESA"
                        sqlwhere = PreparaSqlCartaoAgrupado(MesaCartaoInformadoTeclado, "")
                        If sqlwhere <> "" Then
                            TabVendas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where " & sqlwhere & " order by id desc", 1, 30, True)
                        Else
                            TabVendas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & lblnumeropedido.Caption & "' order by id desc", 1, 30, True)
                        End If
                End Select

                If TabVendas.Rows.Count > 0 Then
                    For cont = 0 To TabVendas.Rows.Count - 1
                        Select Case ModuloVendaGeral
                            Case "BALCAO"
                                atendente = "0"
                                modulo = TabVendas.Rows(cont)("nome_operador")

                                localizacao = "CAIXA(" & TabVendas.Rows(cont)("numero_caixa") & ")"
                            Case "CARTAO", "MESA"
                                localizacao = TabVendas.Rows(cont)("descricao_lancamento") & "(" & TabVendas.Rows(cont)("id_lancamento") & ")"
                                modulo = TabVendas.Rows(cont)("nome_atendente")
                                atendente = TabVendas.Rows(cont)("finalizado")
                                VendasServico = VendasServico + TabVendas.Rows(cont)("servico")
                            Case Else
                                atendente = "0"
                        End Select
                        'carrega totais de subtotal,acrescimo,desconto
                        VendasSubTotal = VendasSubTotal + TabVendas.Rows(cont)("subtotal")
                        VendasDesconto = VendasDesconto + TabVendas.Rows(cont)("desconto")
                        VendasAcrescimo = VendasAcrescimo + TabVendas.Rows(cont)("acrescimo")
                        TabGridVenda.Rows.Add("0", TabVendas.Rows(cont)("id"), TabVendas.Rows(cont)("codigo_produto"), IIf(TabVendas.Rows(cont)("obs") <> "", TabVendas.Rows(cont)("descricao_produto") & vbCrLf & ">>" & TabVendas.Rows(cont)("obs"), TabVendas.Rows(cont)("descricao_produto")), TabVendas.Rows(cont)("unitario"), TabVendas.Rows(cont)("qtd"), TabVendas.Rows(cont)("unidade"), TabVendas.Rows(cont)("subtotal"), TabVendas.Rows(cont)("acrescimo"), TabVendas.Rows(cont)("desconto"), TabVendas.Rows(cont)("total"), TabVendas.Rows(cont)("id"), TabVendas.Rows(cont)("combo"), TabVendas.Rows(cont)("id_combo"), TabVendas.Rows(cont)("complemento"), TabVendas.Rows(cont)("id_pizza_master"), TabVendas.Rows(cont)("pizza_master"), TabVendas.Rows(cont)("borda"), atendente, modulo, TabVendas.Rows(cont)("datahora"), localizacao, TabVendas.Rows(cont)("local_impressao"))
                    Next
                End If
            End If
            GridControl1.DataSource = TabGridVenda
            GridView1.OptionsView.RowAutoHeight = True
            GridView1.BestFitColumns()
            lbltotalprodutos.Text = FormataMoedaBrasil2CasasDecimais(VendasSubTotal)
            lblservico.Text = FormataMoedaBrasil2CasasDecimais(VendasServico)
            lbltotal.Text = FormataMoedaBrasil2CasasDecimais((VendasSubTotal + VendasAcrescimo + VendasServico) - VendasDesconto)
            lblacrescimo.Text = FormataMoedaBrasil2CasasDecimais(VendasAcrescimo)
            lbldesconto.Text = FormataMoedaBrasil2CasasDecimais(VendasDesconto)
            lblqtdpadrao.Text = ""
            lblqtd.Text = ""
            lblitens.Text = GridView1.RowCount
            lblstatus.Caption = "Venda Aberta Nº Pedido: " & lblnumeropedido.Caption & IIf(IdClienteCadastro <> "", " Cliente: " & ConsumidorNome & " (" & IdClienteCadastro & ")", "")
            Call BloquearTecladoMouse(False)
            If GridView1.RowCount > 0 Then
                If ModuloVendaGeral <> "BALCAO" Then
                    grdControlCartao.Visible = True
                Else
                    grdControlCartao.Visible = False
                End If
            Else
                grdControlCartao.Visible = False
            End If
        Catch ex As Exception
            Call BloquearTecladoMouse(False)
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_vendas_balcao_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MudancaModulo = False Then
            If ExisteVendaAberta() = True Then
                e.Cancel = True
            Else
                If MsgBox("Você deseja realmente finalizar o sistema?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                    e.Cancel = True
                    Exit Sub
                Else
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        EcfDesativar()
                    End If
                    e.Cancel = False
                    End
                End If
            End If
        End If
    End Sub
    Private Sub frm_vendas_balcao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.V And e.Modifiers = Keys.Control Then
            Call ImprimirResumoMesaCartao()
        End If
        If e.KeyCode = Keys.S And e.Modifiers = Keys.Control And lytViewCartao.RowCount <= 1 Then
            Call ImprimirResumoGeralMovimento()
        End If
        If e.KeyCode = Keys.L And e.Modifiers = Keys.Control Then
            Call CarregaMapa()
        End If
        If e.KeyCode = Keys.Divide Then
            Call MontaPizza()
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Decimal Then
            Call AlteracaoQtd()
        End If
        If e.KeyCode = Keys.Add Then
            Call Calculadora()
        End If
        If e.KeyCode = Keys.R And e.Modifiers = Keys.Control Then
            Call CarregaRepique()
        End If
        If e.KeyCode = Keys.F And e.Modifiers = Keys.Control Then
            Call FechamentoCaixa()
        End If
        If e.KeyCode = Keys.E And e.Modifiers = Keys.Control Then
            Call ControleEspera()
        End If
        If e.KeyCode = Keys.P And e.Modifiers = Keys.Control Then
            Call ControlePendura()
        End If
        If e.KeyCode = Keys.F2 Then
            Call AbreGavetaDinheiro()
        End If
        If e.KeyCode = Keys.F3 Then
            Call NovaVenda(False, True)
        End If
        If e.KeyCode = Keys.F1 Then
            Call IdentificaClienteVenda()
        End If
        If e.KeyCode = Keys.F4 Then
            Call AbreDescontoAcrescimo()
        End If
        If e.KeyCode = Keys.Subtract Then
            Call CancelaUltimoItem()
        End If
        If e.KeyCode = Keys.Multiply Then
            Call AbreObservacao()
        End If
        If e.KeyCode = Keys.F9 Then
            Call RecebimentoConta()
        End If
        If e.KeyCode = Keys.F7 Then
            Call FechaConta(False)
        End If
        If e.KeyCode = Keys.F8 Then
            Call FechaConta(True)
        End If
        If e.KeyCode = Keys.G And e.Modifiers = Keys.Control Then
            Call AgruparCartaoMesa()
        End If
        If e.KeyCode = Keys.S And e.Modifiers = Keys.Control Then
            Call DesagrupaCartao()
        End If
        If e.KeyCode = Keys.F6 Then
            Call TransFerenciaMesaCartao()
        End If
    End Sub
    Private Sub DesagrupaCartao()
        Try
            Dim cont As Integer
            If lytViewCartao.RowCount <= 1 Then
                Exit Sub
            End If
            If MsgBox("Você confirma o desagrupamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                Me.Enabled = False
                For cont = 0 To lytViewCartao.RowCount - 1
                    lytViewCartao.SelectRow(cont)
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where cartao='" & lytViewCartao.GetRowCellValue(cont, "cartao").ToString & "'", 1, 30, True)
                Next
                Me.Enabled = True
                Call NovaVenda(False, True)
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub frm_vendas_balcao_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            If TelasDesabilitarCodigo = "0" Then
                Exit Sub
            End If
            If e.KeyChar = ControlChars.Cr Then
                If IsNumeric(StrCodigoBarras) = True Then
                    If StrCodigoBarras > 0 Then
                        txtcodigo.Text = StrCodigoBarras
                        Call GravaProdutoVenda()
                        StrCodigoBarras = ""
                    End If
                Else
                    StrCodigoBarras = ""
                End If
            Else
                If IsNumeric(e.KeyChar) = True Then
                    If Len(StrCodigoBarras) > 13 Then
                        StrCodigoBarras = ""
                    End If
                    StrCodigoBarras = StrCodigoBarras & e.KeyChar.ToString
                End If
            End If
        Catch ex As Exception
            StrCodigoBarras = ""
        End Try
        e.KeyChar = UCase(e.KeyChar.ToString)
    End Sub

End Class
