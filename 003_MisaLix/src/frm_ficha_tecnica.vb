' Partial half of a DevExpress form that declares its layout items, ribbon controls and the helper
' objects and state the rest of the class works with. Designer-style disposal releases the
' component container before the base form disposes itself. The constructor builds the form's
' controls first and then creates one grid view for each of two grid controls, keeping the views
' in private fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing is True), and the
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the form's own controls and handle are released after the components it
            ' owns.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each LayoutControlItem hosts one editor or label inside a layout control; WithEvents lets
    ''' methods attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents layoutControlItemtxtDescricaoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtGrupoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtSubGrupoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtUnidCompraProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtPrecoCompraProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtFatorProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtValorUnitarioProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtUnidadeVendaProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtCodigoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblDescricaoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblGrupoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblSubGrupoProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblUnidadeCompraProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemPrecoCompraProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblFatorProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblValorUnitarioProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblUnidadeVendaProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemlblQtdProdutoInsumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItembtnGravarInsumos As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The ribbon button and its page group are WithEvents, so a click handler can be bound with a
    ''' Handles clause.
    ''' </summary>
    Friend WithEvents btnGravaFichaMultiEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpPageGroupGravaFichasMultiEmpresa As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblRendimentoProdutoMaster As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRendimentoReceita As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layoutControlItemlblRendimentoProdutoMaster As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtRendimentoReceita As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' These helpers are created per form instance by field initializers, which run before the
    ''' constructor body.
    ''' </summary>
    Private cadastroFichaTecnica As New cls_ficha_tecnica
    Private cadastroProduto As New cls_produto_venda
    Private utilitarios As New cls_utilitarios()
    Private ProdutoFracionado As Boolean = False
    ''' <summary>
    ''' Both grid views are Nothing until the constructor assigns them.
    ''' </summary>
    Private viewInsumoProdutoFicha As DevExpress.XtraGrid.Views.Grid.GridView
    Private viewProdutoFicha As DevExpress.XtraGrid.Views.Grid.GridView
    Dim preco_custo As Double
    Private AlertaErros As String = ""
    Private vLinhaAlerta As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because that call creates the grid controls passed
        ' here; before it they would still be Nothing.
        viewInsumoProdutoFicha = New DevExpress.XtraGrid.Views.Grid.GridView(grdControlInsumoProdutoFichaTecnica)
        viewProdutoFicha = New DevExpress.XtraGrid.Views.Grid.GridView(grdControlProdutoFichaTecnica)
    End Sub

End Class
