' Declares the fields of a DevExpress form class: WithEvents references to text editors, labels
' and layout items, a tab page that holds a layout control with two grids, and form-level fields
' holding business-class instances, a Boolean flag and a Double. The class is Partial, so its
' other declarations share these fields.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports MySql.Data.MySqlClient
Imports MisaLix.cls_cadastro_fornecedor
Imports DevExpress.XtraEditors.Controls
Imports ACBrNFe
Imports ACBrNFe.Classes
Imports ACBrNFe.Classes.Servicos.Status
Imports ACBrNFe.Classes.Enumerador
Imports ACBrNFe.Classes.Retorno
Imports MisaLix.Financeiro

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field lets Handles clauses in the class bind to the control's events, and
    ''' assigning a new control to the field moves those bindings to the new instance, so replacing
    ''' a control should be done through the field.
    ''' </summary>
    Friend WithEvents txtNumeroContador As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Each LayoutControlItem places one editor or label inside a layout control, so removing an
    ''' editor also means removing or re-pointing its matching item.
    ''' </summary>
    Friend WithEvents lycTextoNumeroOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAnoMesReferenciado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lycAnoMesReferenciado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblOcorrencia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcyOcorrencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodigoTransportadora As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFantasiaTransportadora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRazaoTransportadora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtQtdVolumes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEspecieVolumes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumeracaoVolumes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMarcaVolumes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPesoBruto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPesoLiquido As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This tab page holds LayoutControl4, whose root group is LayoutControlGroup8, and the two
    ''' grid controls declared next.
    ''' </summary>
    Friend WithEvents aba_Transferencia As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each GridControl is paired with its own GridView, and columns and row access go through the
    ''' view, not the control.
    ''' </summary>
    Friend WithEvents grdControlProdutoTransferencia As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoTransferencia As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlTransferencia As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTransferencia As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem

#Region "Propriedades"
    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing, so each must be assigned before its
    ''' members are used, or a NullReferenceException follows.
    ''' </summary>
    Dim Nfe As cls_nfe
    Dim faturamento As cls_financeiro_faturamento
    ''' <summary>
    ''' This is a second cls_nfe field, separate from Nfe, so each can hold its own instance and
    ''' state.
    ''' </summary>
    Dim NfeCalculo As cls_nfe
    Dim naturezaOperacao As cls_natureza_operacao
    Dim cadastroCliente As cls_cadastro_cliente
    Dim cadastroFornecedor As cls_cadastro_fornecedor
    Dim cadastroProduto As cls_produto_venda
    ''' <summary>
    ''' Also separate from cadastroProduto, even though both have the same type.
    ''' </summary>
    Dim cadastroProdutoCalculo As cls_produto_venda
    Dim transportadora As cls_transportadora_cadastro
    Dim transferencia As cls_transferencia_estoque
    Dim orcamento As cls_orcamento
    Dim utilitarios As cls_utilitarios
    Dim grupoFiscal As GrupoTributacao
    ''' <summary>
    ''' This field starts as False until code sets it.
    ''' </summary>
    Dim paraGravacao As Boolean
    ''' <summary>
    ''' As a Double, this field starts at 0 until it is assigned.
    ''' </summary>
    Dim numeroTransferencia As Double
#End Region
End Class
