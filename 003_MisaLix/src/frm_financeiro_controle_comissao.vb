' Holds the control and field declarations and the constructor for a DevExpress ribbon form built
' around two grids, one for commissions and one for consultants, laid out on tabs. Around the
' grids sit date-range pickers, a search-option combo with a criterion box, and editors for a bank
' code, plan, due date and note. The form shares two helper objects and two Boolean flags, all
' created when the form is instantiated. The constructor first builds the designer controls with
' InitializeComponent and only then calls CriaEstruturaGridComissao.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports GwGestorDll
Imports GwEnum
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json

Partial Public Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each control is declared WithEvents, so any handler bound to it with a Handles clause
    ''' attaches when the field is assigned and detaches when it is replaced. Friend access lets
    ''' other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Each grid is paired with the GridView that presents its rows; the consultants grid declared
    ''' further down follows the same pairing.
    ''' </summary>
    Friend WithEvents grdControlComissao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewComissao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The start and end dates are separate editors, so nothing in these declarations keeps the
    ''' start date on or before the end date.
    ''' </summary>
    Friend WithEvents dtpFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboOpcaoProcura As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnConsultaComissao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAlterarConsultor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoAlteraConsultor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerarComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoGeraComissao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' The commission, analysis and generation groups are pages of this one tabbed group.
    ''' </summary>
    Friend WithEvents tabGeral As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabComissao As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabAnalise As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabGerarComissao As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The bank label and code box come in a pair, as do the plan label and text fields below.
    ''' </summary>
    Friend WithEvents lblNomeBanco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPlano4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlano3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlano2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpVencimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlConsultores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewConsultores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Both helpers are created as field initializers, which run before the constructor body, so
    ''' they exist before InitializeComponent is called.
    ''' </summary>
    Dim banco As New cls_cadastro_bancos
    Dim utilComissao As New cls_utilitarios

    ''' <summary>
    ''' Both flags start as False whenever the form is created.
    ''' </summary>
    Dim permitirVisualizarTodos As Boolean = False
    Dim setorAdministrativo As Boolean = False

    ''' <summary>
    ''' Unlike the controls, this field is Private, so only this class's own partial declarations
    ''' can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' CriaEstruturaGridComissao runs after InitializeComponent, so the grids and other controls it
    ''' may use have already been created. Calling it earlier would find those WithEvents fields
    ''' still Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CriaEstruturaGridComissao()

    End Sub

End Class
