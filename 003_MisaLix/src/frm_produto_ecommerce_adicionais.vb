Imports DevExpress.XtraEditors

''' <summary>
''' Adicionais do produto na loja virtual (gw_produto_adicionais_ecommerce): os produtos que se oferecem com o produto
''' aberto no cadastro, por módulo. F2 no código abre a consulta de produtos.
''' </summary>
Public Class frm_produto_ecommerce_adicionais
    Inherits frm_cadastro_simples
    Friend WithEvents txtCodigoProduto As TextEdit = Campo(Of TextEdit)("Código", "Produto", 80)
    Friend cboModulo As ComboBoxEdit = Campo(Of ComboBoxEdit)("Módulo", "Módulo", 180)
    Private produto As New cls_produto_venda

    Public Sub New()
        Text = "Adicionais Ecommerce" : Name = "frm_produto_ecommerce_adicionais"
    End Sub

    Private Function ProdutoMaster() As Double
        Return Val(frm_cadastro_produto_venda.txtCodigo.Text)
    End Function

    Protected Overrides Function CarregaLista() As DataTable
        cboModulo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select distinct modulo from gw_produto_adicionais_ecommerce where excluido=0 and idloja=@p0 and modulo<>'' order by modulo", Idloja).Rows
            cboModulo.Properties.Items.Add(linha(0))
        Next
        Return ConsultaMysqlParametros("select codigo_produto_adicional as `Código`,descricao_produto as `Descrição`,modulo as `Módulo`,nome_operador as `Operador` from gw_produto_adicionais_ecommerce where excluido=0 and idloja=@p0 and codigo_produto_master=@p1 order by modulo,descricao_produto", Idloja, ProdutoMaster())
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        If ProdutoMaster() = 0 Then Throw New Exception("Nenhum produto aberto no cadastro,operação cancelada!")
        cboModulo.Text = Trim(RemoveAcentos(UCase(cboModulo.Text)))
        If cboModulo.Text = "" Then Throw New Exception("Necessário informar o módulo,operação cancelada!")
        produto.IdLojaCadastro = Idloja
        If Not produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text) Then Throw New Exception("Produto não encontrado,operação cancelada!")
        produto.CodigoProduto = txtCodigoProduto.Text
        produto.CodigoProdutoMasterAdicional = ProdutoMaster()
        produto.ModuloAdicionalEcommerce = cboModulo.Text
        produto.GravaProdutoAdicionalEcommerce()
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        produto.IdLojaCadastro = Idloja
        produto.CodigoProduto = txtCodigoProduto.Text
        produto.CodigoProdutoMasterAdicional = ProdutoMaster()
        produto.ModuloAdicionalEcommerce = cboModulo.Text
        produto.ExcluiItemAdicionalEcommerce()
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.PRODUTO_ECOMMERCE_ADICIONAIS
            frm_procura_geral_novo.ShowDialog()
        End If
    End Sub
End Class
