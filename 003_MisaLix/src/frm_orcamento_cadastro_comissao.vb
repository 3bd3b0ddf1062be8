Imports DevExpress.XtraEditors

''' <summary>
''' Cadastro das tabelas de comissão dos orçamentos (gw_orcamento_cadcomissao): fixa, com as porcentagens de produto e
''' serviço, ou variável, cada gravação acrescentando uma faixa de venda (gw_orcamento_cadcomissaovariavel).
''' </summary>
Public Class frm_orcamento_cadastro_comissao
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Nº Ctrl", "Código", 70)
    Friend txtTitulo As TextEdit = Campo(Of TextEdit)("Título", "Título", 200)
    Friend cboTipo As ComboBoxEdit = Campo(Of ComboBoxEdit)("Tipo", "Tipo", 90)
    Friend chkVendaLiquida As CheckEdit = Campo(Of CheckEdit)("Venda Líquida", "Pela venda líquida", 120)
    Friend txtDiaPagamento As TextEdit = Campo(Of TextEdit)("Dia Pagamento", "Dia do pagamento", 80)
    Friend txtProduto As TextEdit = Campo(Of TextEdit)("Produto %", "Produto %", 80)
    Friend txtServico As TextEdit = Campo(Of TextEdit)("Serviço %", "Serviço %", 80)
    Friend txtValorInicial As TextEdit = Campo(Of TextEdit)("Valor Inicial", "Faixa: venda de", 90)
    Friend txtValorFinal As TextEdit = Campo(Of TextEdit)("Valor Final", "até", 90)
    Friend WithEvents btnExcluirFaixa As New SimpleButton With {.Text = "Excluir Faixa", .Name = "btnExcluirFaixa", .Width = 100, .Margin = New Padding(3, 23, 3, 3)}
    Friend grdControlFaixas As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Bottom, .Height = 150}
    Friend grdViewFaixas As New DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        Text = "Comissão / Desconto" : Name = "frm_orcamento_cadastro_comissao"
        txtCodigo.Properties.ReadOnly = True
        cboTipo.Properties.Items.AddRange(New String() {"Fixa", "Variável"})
        grdControlFaixas.MainView = grdViewFaixas : grdViewFaixas.GridControl = grdControlFaixas : grdViewFaixas.OptionsBehavior.Editable = False
        pnlCampos.Controls.Add(btnExcluirFaixa) : Controls.Add(grdControlFaixas)
    End Sub

    Private Function Comissao() As cls_orcamento_comissao
        Return New cls_orcamento_comissao With {.IdLojaCadastro = Idloja}
    End Function

    Protected Overrides Function CarregaLista() As DataTable
        Return Comissao().CarregaListagemComissao()
    End Function

    ''' <summary>As porcentagens das listas vêm da classe divididas por 100, para se mostrarem em %.</summary>
    Private Sub FormataPorcentagem(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        For Each coluna As String In {"Produto %", "Serviço %"}
            view.Columns(coluna).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            view.Columns(coluna).DisplayFormat.FormatString = "0.00 %"
        Next
    End Sub

    Private Sub frm_orcamento_cadastro_comissao_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormataPorcentagem(grdViewLista)
    End Sub

    Public Overrides Sub Novo()
        MyBase.Novo()
        cboTipo.Text = "Fixa"
        grdControlFaixas.DataSource = Nothing
    End Sub

    ''' <summary>A linha clicada carrega a tabela gravada (porcentagens, dia do pagamento) e lista as suas faixas de venda.</summary>
    Protected Overrides Sub CarregaCamposLinha()
        MyBase.CarregaCamposLinha()
        If IsNothing(grdViewLista.GetFocusedDataRow()) Then Exit Sub
        Dim c As cls_orcamento_comissao = Comissao()
        c.NumeroComissao = Val(txtCodigo.Text)
        If Not c.CarregaVariaveisComissao() Then Exit Sub
        chkVendaLiquida.Checked = (c.PelaVenda = ComissaoVenda.VENDA_LIQUIDA) : txtDiaPagamento.Text = c.DiaPagamento
        txtProduto.Text = FormataMoedaBrasil2CasasDecimais(c.ComissaoProduto) : txtServico.Text = FormataMoedaBrasil2CasasDecimais(c.ComissaoServico)
        CarregaFaixas(c)
    End Sub

    Private Sub CarregaFaixas(ByVal c As cls_orcamento_comissao)
        grdControlFaixas.DataSource = c.CarregaListagemComissaoVariavel()
        FormataPorcentagem(grdViewFaixas)
    End Sub

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        If Trim(txtTitulo.Text) = "" Then Throw New Exception("Necessário informar o título da comissão,operação cancelada!")
        Dim c As cls_orcamento_comissao = Comissao()
        c.Titulo = Trim(UCase(txtTitulo.Text))
        c.TipoComissao = IIf(cboTipo.Text = "Variável", ComissaoTipoComissao.PARCELADA, ComissaoTipoComissao.FIXA)
        c.PelaVenda = IIf(chkVendaLiquida.Checked, ComissaoVenda.VENDA_LIQUIDA, ComissaoVenda.VENDA_BRUTA)
        c.ModoPagamento = ComissaoModoPagamento.A_VISTA
        c.DiaPagamento = Val(txtDiaPagamento.Text)
        c.ComissaoProduto = If(IsNumeric(txtProduto.Text), CDbl(txtProduto.Text), 0)
        c.ComissaoServico = If(IsNumeric(txtServico.Text), CDbl(txtServico.Text), 0)
        c.ValorVendaInicial = If(IsNumeric(txtValorInicial.Text), CDbl(txtValorInicial.Text), 0)
        c.ValorVendaFinal = If(IsNumeric(txtValorFinal.Text), CDbl(txtValorFinal.Text), 0)
        If c.TipoComissao = ComissaoTipoComissao.PARCELADA And c.ValorVendaFinal < c.ValorVendaInicial Then Throw New Exception("Faixa de venda inválida,operação cancelada!")
        c.GravaComissao()
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        Dim c As cls_orcamento_comissao = Comissao()
        c.NumeroComissao = Val(txtCodigo.Text)
        c.ExcluiComissao()
    End Sub

    Private Sub btnExcluirFaixa_Click(sender As Object, e As EventArgs) Handles btnExcluirFaixa.Click
        Try
            Dim faixa As DataRow = grdViewFaixas.GetFocusedDataRow()
            If IsNothing(faixa) Then Exit Sub
            Dim c As cls_orcamento_comissao = Comissao()
            c.NumeroComissao = faixa("id") : c.ExcluiComissaoVariavel()
            c.NumeroComissao = Val(txtCodigo.Text) : CarregaFaixas(c)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
End Class
