' Designer-generated partial class for a DevExpress XtraForm: it declares the form's controls (a
' grid with its view, layout groups and items, a memo, bar items, labels and a quantity text box)
' along with form-level state and helper object instances. The constructor builds the controls
' through InitializeComponent. Dispose releases the components container before handing off to the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the container
        ' throws.
        Try
            ' Components are released only on explicit disposal; components stays Nothing when no
            ' designer component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grdControlFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcgInventarioFavoritos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlGroupFavoritos As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemFavoritosInventario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemProdutosFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItembtnGravarFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtNomeFavoritos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObservacaoProduto As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lcitxtObservacaoProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnReemprimirInventarioCompras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUndVenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQtdVenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Instance field initializers run before the constructor body, so these objects already exist
    ''' when InitializeComponent runs.
    ''' </summary>
    Dim comboUnidade As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Dim numeroProdutoComboInventario As Double
    ''' <summary>
    ''' Both flags start False and stay False until form code sets them.
    ''' </summary>
    Dim ProdutoFracionadoCompra As Boolean = False
    Dim ProdutoFracionadoVenda As Boolean = False
    ''' <summary>
    ''' These unit strings are Nothing until they are assigned, so callers must handle that case.
    ''' </summary>
    Dim undVenda As String
    Dim undCompra As String
    Dim SetorEstoque As New cls_setor_estoque
    Dim Inventario As New cls_inventario
    Dim utilitarios As New cls_utilitarios
    Dim Produto As New cls_produto_venda
    Dim FichaTecnica As New cls_ficha_tecnica
    Dim HistoricoEstoque As New cls_historico_estoque
    Dim RelatorioInventario As New cls_relatorio_inventario
    Dim Operador As New cls_cadastro_operadores
    Dim MensagemErroFavoritos As String

    ''' <summary>
    ''' InitializeComponent creates and lays out the WithEvents controls declared above; until it
    ''' runs they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
