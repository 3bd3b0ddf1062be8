' Holds the designer side of a DevExpress XtraForm partial class: Friend WithEvents fields for
' layout groups and items, grids with their views, ribbon buttons and groups, and text editors.
' These are followed by the form's own state fields, the constructor and the Dispose override. The
' constructor runs InitializeComponent first. Dispose releases the components container and then
' always passes control to the base form, even if that release throws.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let handlers bind to these controls with Handles clauses. Each
    ''' has no initializer, so it reads as Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents layoutControlItemlblQuantidadeEstoqueAtual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNumeroSolicitacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layoutControlItemlblNumeroSolicitacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlGroupListaSolicitacoesPendentes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlSolicitacoesPendentes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGroupProdutosSolicitacoesPendentes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlProdutosSolicitacaoPendente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Each grid pairs a GridControl with a GridView. The control is what the layout item hosts,
    ''' while rows, columns and focus are reached through the view.
    ''' </summary>
    Friend WithEvents grdControlProdutosSolicitacoesRealizadas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosSolicitacoesRealizadas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlProdutosSolicitacoesRealizadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRetornarSolicitacaoFinalizada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupRetornarSolicitacaoFinalizada As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents txtQtdVenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQtdCompra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblUnidadeCompra As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnidadeVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aba_FavoritosSolicitacao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutosFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravarFavoritos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents optAgrupamento As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem

    'Contem os parametros de venda do produto
    Dim ProdutoFracionadoVenda As Boolean = False
    ''' <summary>
    ''' Both flags start False and keep that value until code assigns them.
    ''' </summary>
    Dim ProdutoFracionadoCompra As Boolean = False

    ''' <summary>
    ''' utilitarios and estoqueFavorito have no New, so they stay Nothing until assigned, and
    ''' calling a member on either before then raises NullReferenceException. The other helper
    ''' fields are created with New as the form instance is built.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Each form instance gets its own instance here, and it is shared by every method of that
    ''' form.
    ''' </summary>
    Dim EstoqueSolicitacaoMercadoria As New cls_estoque_solicitacao
    Dim estoqueFavorito As cls_estoque_favorito_geral
    Dim SetorEstoque As New cls_setor_estoque

    Dim Produto As New cls_produto_venda
    Dim fichaTecnica As New cls_ficha_tecnica
    Dim Historico As New cls_historico_estoque

    ''' <summary>
    ''' InitializeComponent must come first, because the WithEvents control fields have no
    ''' initializers of their own.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs if disposing the container throws, so the
        ' base form's resources are released either way.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and only
            ' if it exists. When disposing is False, other managed objects are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
