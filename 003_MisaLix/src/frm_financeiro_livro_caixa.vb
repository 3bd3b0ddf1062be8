' Designer-generated half of a DevExpress ribbon form for a cash-book screen, declaring its
' ribbon, layout, editors, grids and chart. The controls let the user pick a date range, a search
' option with its text, and a bank, and they show lists of accounts and banks beside a chart. Each
' control is wired with WithEvents, so handlers elsewhere in the class can react to clicks and
' edits. The last fields create helper objects and two extra grid views, all built when the form
' instance is created.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent creates and assigns them, so
    ''' any setup code that touches controls belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is always disposed, even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer and managed objects must
            ' not be touched. components is Nothing when the designer added no non-visual
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base XtraForm releases the window handle and disposes the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in the class attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' These two DateEdit controls sit in the lcgSelecaoPeriodo group, and btnPeriodo is laid out
    ''' beside them.
    ''' </summary>
    Friend WithEvents dtpFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lcgSelecaoPeriodo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The combo box and text box form the search pair in lcgSelecaoCriterio, with btnCriterio next
    ''' to them.
    ''' </summary>
    Friend WithEvents cmbOpcaoProcura As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcgSelecaoCriterio As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciOpcaoProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterioProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlContas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciListaContas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ccGrafico As DevExpress.XtraCharts.ChartControl
    Friend WithEvents lciGrafico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCriterio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPeriodo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciButtonPeriodo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciButtonCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbBancos As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciBancos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlBancos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewBancos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciBancosLista As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcuraMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSemGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnListaBancos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAcertoBancario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnTransferencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOcultarGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' This ribbon item hosts an editor defined by RepositoryItemRadioGroup1. It is separate from
    ''' the RadioGroup control optLivroCaixa that sits in the layout.
    ''' </summary>
    Friend WithEvents optLivro As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents optLivroCaixa As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Field initializers run each time a form is created, so every open form has its own helper
    ''' objects.
    ''' </summary>
    Private livroCaixa As New cls_financeiro_livro_caixa
    Private contas As New cls_financeiro_contas
    Private bancos As New cls_cadastro_bancos
    ''' <summary>
    ''' These two GridView objects are built with grdControlContas, in addition to grdViewContas. A
    ''' GridControl shows only one view at a time as its MainView.
    ''' </summary>
    Private grdViewCreditos As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlContas)
    Private grdViewDebitos As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlContas)
    Private utilitario As New cls_utilitarios
End Class
