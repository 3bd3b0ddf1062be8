' Drives a reseller's software purchase form. It loads the reseller's product list, discount
' percentage and billing day from the licence manager. It then looks up a customer by code and
' fills an order with that customer's existing quote lines. From these it computes the subtotal,
' discount, maintenance and total labels. NovaVenda resets everything and reloads the reseller
' data. ConsultaCliente must run before CalculaCompra, because CalculaCompra reads the
' Pedido.Orcamento and lblManutencao values that ConsultaCliente fills. Failures are logged
' through GravaErroGeral instead of being raised to the caller.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports GwUtil
Imports GwOffice.Models

Partial Public Class frm_compra_software_gw
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents col_codigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents txtDescricaoProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQtd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlPedido As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedido As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGrdPedido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtDescricaoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtQtd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtPc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddProd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAddProd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigoProd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtCodigoProd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPreco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtPreco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblManutencao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConsultaCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnCondultaCliente As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Current order; set to Nothing by NovaVenda and created again the next time ConsultaCliente
    ''' runs.
    ''' </summary>
    Private Pedido As gw_pedido_revenda
    ''' <summary>
    ''' Product being added; its valor_venda is the unit price used by CalculaCompra.
    ''' </summary>
    Private Produto As gw_produto
    ''' <summary>
    ''' Reseller data from GetDadosRevenda, which supplies the product grid, discount percentage and
    ''' billing day.
    ''' </summary>
    Private LojaGw As RespostaRevendaModel
    Private Orcamento As gw_orcamento
    Private Orcamentos As List(Of gw_orcamento)

    Public Sub New()

        ' Chamada necessária para o designer.
        InitializeComponent()

        ' Shared helpers are created only when still unset, so later form instances reuse the
        ' existing ones.
        If IsNothing(gestorLicenca) Then gestorLicenca = New GwGestorDll.AppEvraFen.Funcoes
        If IsNothing(cadastroDllGlobal) Then cadastroDllGlobal = New GwCadastro.Operacoes
        If IsNothing(utilDllGlobal) Then utilDllGlobal = New GwUtilitarios.Funcoes()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriarColunasGrids()
    End Sub

    Public Sub Fechar()
        ' Hides the form rather than closing it, so the same instance can be shown again and reset
        ' with NovoFormLoad.
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()
        Try
            NovaVenda()
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub NovaVenda()
        Try
            ' Clearing the order forces ConsultaCliente to start a fresh gw_pedido_revenda.
            Pedido = Nothing
            Produto = Nothing
            LimparCampos()

            grdControlProdutoHistorico.DataSource = Nothing
            grdControlOrcamento.DataSource = Nothing
            grdControlPedido.DataSource = Nothing
            Orcamentos = Nothing
            GetDadosRevenda()
            CarregarCombos()
            HabilitarCampos()
            txtCodigoCliente.Focus()
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub HabilitarCampos()
        Try
            ' Only a master reseller may change the billing day; for anyone else the combo's state
            ' is left unchanged.
            If Not licencaDll.Cliente(0).DadosFiscais.RevendaMaster Then Exit Sub
            cmbDiaVencimento.Enabled = True
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub GetDadosRevenda()
        Try
            Wait(True)
            LojaGw = gestorLicenca.GetDadosRevenda()
            Wait(False)

            grdControlProduto.DataSource = Nothing
            ' The product grid is bound only when the list has items; otherwise it stays unbound.
            If Not IsNothing(LojaGw.produtos) AndAlso LojaGw.produtos.Count > 0 Then
                grdControlProduto.DataSource = LojaGw.produtos
            End If
            ' The label stores the discount percentage as text, and CalculaCompra converts it back
            ' to Decimal.
            lblPorcentagemDesconto.Text = LojaGw.tabela_preco.valor
            cmbDiaVencimento.Text = LojaGw.cliente.dia_vencimento_revenda
        Catch ex As Exception
            ' Turns the wait indicator off here too, so it does not stay on when the fetch fails.
            Wait(False)
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub CalculaCompra()
        Try
            Dim total_bruto As Decimal = 0
            Dim total_liq As Decimal = 0
            ' Converts the label text implicitly using the current culture; non-numeric text
            ' throws and the error is only logged.
            Dim pctDesconto As Decimal = lblPorcentagemDesconto.Text
            Dim Desconto As Decimal = 0
            Dim Total As Decimal = 0
            Dim valor_manutencao = CDec(lblManutencao.Text)
            ' An empty quantity field counts as zero, so only existing quote lines are totalled.
            Dim qtd As Double = CDbl(IIf(String.IsNullOrEmpty(txtQtd.Text), 0, txtQtd.Text))

            ' With no products listed, the method returns before any label changes.
            If tvProdutos.RowCount = 0 Then Exit Sub

            If Not IsNothing(Produto) Then total_bruto = Produto.valor_venda

            ' Keeps lines that are new (id <= 0) or not excluded, then adds price × quantity. For
            ' example, kept lines of 100 and 50 with price 30 and quantity 2 give 150 + 60 = 210.
            total_liq = CDec(Pedido.Orcamento.Where(Function(p) p.id <= 0 Or p.excluido = 0).Sum(Function(p) p.total_geral) + total_bruto * qtd)
            ' The discount comes only from the new product amount (price × quantity in the
            ' example, 60), not from the existing lines.
            If pctDesconto > 0 AndAlso total_bruto > 0 Then Desconto = utilDllGlobal.CalculaPorcentagem((total_bruto * qtd), pctDesconto)
            total_liq = total_liq - Desconto
            ' Maintenance is added after the discount, so it is never discounted.
            Total = total_liq + valor_manutencao
            lblSubTotal.Text = utilDllGlobal.FormataMoedaBrasil(total_liq)
            lblDesconto.Text = utilDllGlobal.FormataMoedaBrasil(Desconto)
            lblTotal.Text = utilDllGlobal.FormataMoedaBrasil(Total)
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub
    Public Sub ConsultaCliente()
        Dim Pacote As GwUtil.Model.PacoteGwViewModel

        Try
            If IsNothing(Pedido) Then
                Pedido = New gw_pedido_revenda
            End If
            lblFantasia.Text = ""
            lblRazao.Text = ""
            ' Resetting the labels first keeps a failed or non-numeric lookup from showing the
            ' previous customer.
            lblManutencao.Text = "0,00"

            If IsNumeric(txtCodigoCliente.Text) Then
                cadastroDllGlobal.Cliente.IdLoja = Idloja
                cadastroDllGlobal.Cliente.CodigoCliente = CInt(txtCodigoCliente.Text)

                ' Only the first matching customer is used.
                Pedido.Cliente = cadastroDllGlobal.Cliente.ObterClientesModel.FirstOrDefault

                If Not IsNothing(Pedido.Cliente) Then
                    lblFantasia.Text = Pedido.Cliente.nome
                    lblRazao.Text = Pedido.Cliente.sobrenome

                    ' The reseller side of the order is built from the fiscal data of the first
                    ' licensed client.
                    Pedido.Revenda = New gw_clientes With
                           {
                              .razao_revenda = licencaDll.Cliente(0).DadosFiscais.RazaoSocial,
                              .fantasia_revenda = licencaDll.Cliente(0).DadosFiscais.Fantasia,
                              .site = licencaDll.Cliente(0).DadosFiscais.Site,
                              .telefone = licencaDll.Cliente(0).DadosFiscais.TelefoneFixo,
                              .revenda = 0
                           }

                    Pedido.Cliente.id_revenda = licencaDll.Cliente(0).DadosFiscais.IdLoja
                    Pedido.Cliente.fantasia_revenda = licencaDll.Cliente(0).DadosFiscais.Fantasia
                    Pedido.Cliente.razao_revenda = licencaDll.Cliente(0).DadosFiscais.RazaoSocial
                    If licencaDll.Cliente(0).DadosFiscais.RevendaMaster Then
                        cmbDiaVencimento.Text = Pedido.Cliente.dia_vencimento_revenda
                    End If
                    ' A package is fetched only for a positive customer code; otherwise the order
                    ' starts with an empty quote list and a zero total.
                    If Pedido.Cliente.codigo_cliente > 0 Then
                        Wait(True)
                        Pacote = gestorLicenca.ObterPacoteGw(Pedido.Cliente.codigo_cliente)
                        ' Both the maintenance and order parts must be present, since `And`
                        ' evaluates both sides; otherwise the labels keep their reset values.
                        If Not IsNothing(Pacote.Manutencao) And Not IsNothing(Pacote.Pedido) Then
                            Pedido.Orcamento = Pacote.Pedido
                            Dim soma = Pedido.Orcamento.Sum(Function(p) p.total_geral)
                            ' Maintenance is the package value minus the existing lines, so the
                            ' total equals the package value. For example, a package of 300 with
                            ' lines of 120 gives maintenance 180 and total 300.
                            Dim manutencao = Pacote.Manutencao.valor - soma
                            Dim total = manutencao + soma

                            lblSubTotal.Text = utilDllGlobal.FormataMoedaBrasil(soma)
                            lblManutencao.Text = utilDllGlobal.FormataMoedaBrasil(manutencao)
                            lblTotal.Text = utilDllGlobal.FormataMoedaBrasil(total)
                            ' When the lines reach or exceed the package value, maintenance is
                            ' zero or less and the total shows only the line sum.
                            If manutencao <= 0.0 Then lblTotal.Text = utilDllGlobal.FormataMoedaBrasil(soma)
                        End If
                    Else
                        Pedido.Orcamento = New List(Of gw_orcamento)
                        lblTotal.Text = "0,00"
                    End If
                    Wait(False)
                    ' Rebinds the order grid to the freshly loaded quote lines.
                    CarregarGridPedido()
                Else
                    MessageBox.Show("Nenhum com o código " & txtCodigoCliente.Text & " cliente encontado.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Wait(False)
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub

End Class
