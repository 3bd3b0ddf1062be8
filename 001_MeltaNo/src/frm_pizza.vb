' Partial form class that declares the controls and private state of a DevExpress ribbon form. The
' controls are a ribbon with groups, buttons and a status bar, grids for products, subgroups, a
' sold list and complements, up and down check buttons, and labels for descriptions, unit prices
' and totals. The constructor only calls InitializeComponent, and Dispose releases the designer's
' component container before handing off to the base form. The private fields at the end hold text
' state and two object references that the form's other code can share.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Control fields stay Nothing until something assigns them, so any logic added here that
    ''' touches controls must come after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class bind to these controls.
    ''' Friend keeps them reachable only within the assembly.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbldescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblunitario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnbaixoprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btncimaprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnabaixocategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnacimacategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A LayoutView shows each grid row as a card rather than a table line. The two columns and
    ''' fields declared below give those cards their content.
    ''' </summary>
    Friend WithEvents lytViewProdutos As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents Produtos As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents Codigo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard2 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents lytViewSubGrupos As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents SubGrupo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents grdControlListaVendidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewListaVendidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblunitariocomplemento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldescricaocomplemento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbltotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotalcomplemento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotalpizza As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlComplemento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewComplemento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' These two inputs are plain WinForms TextBoxes, not DevExpress editors, so they follow the
    ''' standard TextBox API.
    ''' </summary>
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigocomplemento As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These two strings start as Nothing because no initializer is given.
    ''' </summary>
    Private NumeroCupomVendaBalcao As String
    Private NumeroPizzaTemp As String
    ''' <summary>
    ''' Field initializers run before the constructor body, so this already holds "PIZZA" while
    ''' InitializeComponent runs.
    ''' </summary>
    Private LocalSelecao As String = "PIZZA"
    ''' <summary>
    ''' Both references start as Nothing and must be assigned before any member is called on them.
    ''' </summary>
    Private cadastroProduto As cls_cadastro_produtos
    Private tabelaPreco As cls_tabela_preco

End Class
