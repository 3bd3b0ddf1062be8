' Declares the designer half of a DevExpress XtraForm. It holds the form's controls: a ribbon with
' four page groups and bar buttons, a status bar, two card-style LayoutView grids, two GridView
' grids, paired up/down CheckButtons, text inputs, labels and a panel. Every control is a Friend
' WithEvents field, so Handles clauses can attach to its events. Six private fields hold a code, a
' number, a quantity, an id and instances of cls_cadastro_produtos and cls_tabela_preco. The
' constructor builds the controls first, and Dispose releases the component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code in the same assembly reach each control. WithEvents moves any
    ''' Handles-clause handlers to the new object whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtqtd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblsubgrupo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblpendente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents panteclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlLancado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLancado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnacimacategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnacimaprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnabaixocategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnbaixaprodutos As DevExpress.XtraEditors.CheckButton
    ''' <summary>
    ''' A LayoutView shows each row as a card. Each LayoutViewColumn below is paired with a
    ''' LayoutViewField that places it on a LayoutViewCard template.
    ''' </summary>
    Friend WithEvents lytViewSubGrupo As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents lytViewProdutos As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents grdControlResumo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewResumo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SubGrupo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents Descrição As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents Código As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard2 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents Opcional As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' This is a plain Windows Forms TextBox, unlike the other DevExpress editors, so the
    ''' DevExpress look-and-feel settings do not style it.
    ''' </summary>
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These have no initializers: the strings start as Nothing and QtdProdutoCombo as 0 until
    ''' something assigns them.
    ''' </summary>
    Private CodigoProdutoCombo As String
    Private NumeroPedidoCombo As String
    Private QtdProdutoCombo As Double
    Private IdProdutoCombo As String

    ''' <summary>
    ''' Both start as Nothing. Calling a member before they are assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private cadastroProduto As cls_cadastro_produtos
    Private tabelaPreco As cls_tabela_preco

    ''' <summary>
    ''' InitializeComponent creates and configures every control field. Until it runs those fields
    ''' are Nothing, so any code that reads them must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws. This way
        ' the form's handle and child controls are still released.
        Try
            ' The container is disposed only on the explicit Dispose path, when disposing is True.
            ' It can also be Nothing if no component needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
