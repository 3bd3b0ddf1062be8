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

    Public Sub New()
        Text = "Comissão / Desconto" : Name = "frm_orcamento_cadastro_comissao"
        txtCodigo.Properties.ReadOnly = True
        cboTipo.Properties.Items.AddRange(New String() {"Fixa", "Variável"})
    End Sub

    Private Function Comissao() As cls_orcamento_comissao
        Return New cls_orcamento_comissao With {.IdLojaCadastro = Idloja}
    End Function

    Protected Overrides Function CarregaLista() As DataTable
        Return Comissao().CarregaListagemComissao()
    End Function

    Public Overrides Sub Novo()
        MyBase.Novo()
        cboTipo.Text = "Fixa"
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
End Class
