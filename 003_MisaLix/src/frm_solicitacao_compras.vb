' Declares a DevExpress XtraForm for purchase requests whose fields hold its layout groups, layout
' items, labels, buttons and ribbon groups, plus a few private fields for the current request,
' product and stock history. The constructor calls InitializeComponent. Dispose releases the
' components container before handing off to the base form. Because the controls are declared
' WithEvents, any Handles clauses in the partial class attach to them as soon as these fields are
' assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_solicitacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These layout groups and items are Friend WithEvents, so code anywhere in the same assembly
    ''' can reach them. Assigning a new instance to one of these fields moves any Handles clauses
    ''' over to that instance.
    ''' </summary>
    Friend WithEvents layoutControlGroupAbaSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlGroupSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGroupProdutosSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdProdutosSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The ribbon button and its page group are separate fields: the button raises the click, and
    ''' the group only places it on a ribbon page.
    ''' </summary>
    Friend WithEvents btnImprimirSolicitacaoCompra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImprimirSolicitacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupAbaSolicitacao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlGroupCamposSolicitacoes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdControlProdutosSolicitacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupAbaSolicitacaoPendente As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdSolicitacoesPendentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdProdutosSolicitacaoPendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlGroupFavoritos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemlblTituloFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemTituloFavorito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItembtnGravarFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemProdutoFavorito As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Although they carry a txt prefix, these are LabelControl instances, so they only display
    ''' text and accept no typing from the user.
    ''' </summary>
    Friend WithEvents txtDescricaoProduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtQuantidadeEstoqueAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTipoQtd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layoutControlItemtxtFator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumeroSolicitacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layoutControlItemtxtNumeroSolicitacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPesquisaEstoque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layoutControlItembtnPesquisaEstoque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnReimprimirSolicitacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgReimprimiSolicitacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Holds False until some code assigns it. The fields below have no initialiser and start as
    ''' Nothing, so code that reads them before they are set must check for Nothing first.
    ''' </summary>
    Private ProdutoFracionado As Boolean = False
    Private solicitacaoCompra As cls_solicitacao_compras
    Private Produto As cls_produto_venda
    Private HistoricoEstoque As cls_historico_estoque
    Private MensagemErroFavoritos As String

    ''' <summary>
    ''' InitializeComponent has to run first so that every WithEvents control field is populated
    ''' before any handler or later code touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the base form still releases its own resources.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization. It is also skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
