' Declares the controls of a form that filters records by a date range, a combo-box choice and a
' text criterion, then shows them in a grid, with ribbon buttons for printing, a temporary save,
' discounts and manual settlement. The constructor builds the controls first and then sets up the
' boleto grid's structure.
Imports DevExpress.XtraEditors
Partial Public Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These two date editors bound the filter period. Their values are not checked against each
    ''' other here.
    ''' </summary>
    Friend WithEvents dtpDataFinalAntecipacao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicialAntecipacao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboFiltroAntecipacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciFiltroAntecipacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicialAntecipacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinalAntecipacao As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The GridControl hosts the rows, and grdViewAntecipacao is the GridView that lays them out.
    ''' </summary>
    Friend WithEvents grdControlAntecipacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewAntecipacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnFiltroAntecipacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCriterioAntecipacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCriterioAntecipacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Ribbon commands, sub-menus and their page groups. WithEvents lets handlers in other parts of
    ''' the class bind to them with Handles.
    ''' </summary>
    Friend WithEvents btnImpressao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgImpressao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnGravarAntecipacaoTemp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgTemp As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgDescontoManualLote As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMEnuDescontos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnDescontoSobreLote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDescontoSobreConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBaixaManualAntecipacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgBaixaManualAntecipacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Container that the designer uses for components needing disposal.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Until InitializeComponent returns, the WithEvents fields above are Nothing, so
    ''' CriaEstruturaGridBoletos must stay after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CriaEstruturaGridBoletos()
    End Sub

End Class
