Partial Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_livro_caixa))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim LineSeriesView3 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView4 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProcuraMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSemGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnListaBancos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAcertoBancario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultarGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.optLivro = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.optLivroCaixa = New DevExpress.XtraEditors.RadioGroup()
        Me.grdControlBancos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewBancos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbBancos = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnCriterio = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPeriodo = New DevExpress.XtraEditors.SimpleButton()
        Me.ccGrafico = New DevExpress.XtraCharts.ChartControl()
        Me.grdControlContas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicio = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgSelecaoPeriodo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciButtonPeriodo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBancos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgSelecaoCriterio = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciButtonCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListaContas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrafico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBancosLista = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.optLivroCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBancos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgSelecaoPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciButtonPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgSelecaoCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciButtonCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBancosLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1, Me.btnProcuraMenu, Me.btnImprimirGrafico, Me.btnSemGrafico, Me.btnListaBancos, Me.btnVoltar, Me.btnAcertoBancario, Me.btnTransferencia, Me.btnOcultarGrafico, Me.optLivro})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 12
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemRadioGroup1})
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Li" & _
    "vro Caixa(F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnProcuraMenu
        '
        Me.btnProcuraMenu.Caption = "Realizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pesquisa"
        Me.btnProcuraMenu.Glyph = CType(resources.GetObject("btnProcuraMenu.Glyph"), System.Drawing.Image)
        Me.btnProcuraMenu.Id = 3
        Me.btnProcuraMenu.LargeGlyph = CType(resources.GetObject("btnProcuraMenu.LargeGlyph"), System.Drawing.Image)
        Me.btnProcuraMenu.Name = "btnProcuraMenu"
        '
        'btnImprimirGrafico
        '
        Me.btnImprimirGrafico.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Com Gráfico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnImprimirGrafico.Glyph = CType(resources.GetObject("btnImprimirGrafico.Glyph"), System.Drawing.Image)
        Me.btnImprimirGrafico.Id = 4
        Me.btnImprimirGrafico.LargeGlyph = CType(resources.GetObject("btnImprimirGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirGrafico.Name = "btnImprimirGrafico"
        '
        'btnSemGrafico
        '
        Me.btnSemGrafico.Caption = "Imprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sem Gráfico"
        Me.btnSemGrafico.Glyph = CType(resources.GetObject("btnSemGrafico.Glyph"), System.Drawing.Image)
        Me.btnSemGrafico.Id = 5
        Me.btnSemGrafico.LargeGlyph = CType(resources.GetObject("btnSemGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnSemGrafico.Name = "btnSemGrafico"
        '
        'btnListaBancos
        '
        Me.btnListaBancos.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lista de Bancos"
        Me.btnListaBancos.Glyph = CType(resources.GetObject("btnListaBancos.Glyph"), System.Drawing.Image)
        Me.btnListaBancos.Id = 6
        Me.btnListaBancos.LargeGlyph = CType(resources.GetObject("btnListaBancos.LargeGlyph"), System.Drawing.Image)
        Me.btnListaBancos.Name = "btnListaBancos"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 7
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnAcertoBancario
        '
        Me.btnAcertoBancario.Caption = "Acerto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "De Saldo"
        Me.btnAcertoBancario.Glyph = CType(resources.GetObject("btnAcertoBancario.Glyph"), System.Drawing.Image)
        Me.btnAcertoBancario.Id = 8
        Me.btnAcertoBancario.LargeGlyph = CType(resources.GetObject("btnAcertoBancario.LargeGlyph"), System.Drawing.Image)
        Me.btnAcertoBancario.Name = "btnAcertoBancario"
        ToolTipTitleItem1.Text = "Gw"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Realiza o acerto de saldo do inicio do dia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "informado"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnAcertoBancario.SuperTip = SuperToolTip1
        '
        'btnTransferencia
        '
        Me.btnTransferencia.Caption = "Transferência" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bancária"
        Me.btnTransferencia.Glyph = CType(resources.GetObject("btnTransferencia.Glyph"), System.Drawing.Image)
        Me.btnTransferencia.Id = 9
        Me.btnTransferencia.LargeGlyph = CType(resources.GetObject("btnTransferencia.LargeGlyph"), System.Drawing.Image)
        Me.btnTransferencia.Name = "btnTransferencia"
        '
        'btnOcultarGrafico
        '
        Me.btnOcultarGrafico.Caption = "Ocultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico"
        Me.btnOcultarGrafico.Glyph = CType(resources.GetObject("btnOcultarGrafico.Glyph"), System.Drawing.Image)
        Me.btnOcultarGrafico.Id = 10
        Me.btnOcultarGrafico.LargeGlyph = CType(resources.GetObject("btnOcultarGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultarGrafico.Name = "btnOcultarGrafico"
        ToolTipTitleItem3.Text = "Ocultar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Oculta ou visualiza gráfico"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnOcultarGrafico.SuperTip = SuperToolTip2
        '
        'optLivro
        '
        Me.optLivro.Edit = Me.RepositoryItemRadioGroup1
        Me.optLivro.EditHeight = 40
        Me.optLivro.EditValue = True
        Me.optLivro.Id = 11
        Me.optLivro.Name = "optLivro"
        Me.optLivro.Width = 100
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemRadioGroup1.Appearance.Options.UseFont = True
        Me.RepositoryItemRadioGroup1.Columns = 1
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Agrupado"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Detalhado")})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup9, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnProcuraMenu)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnAcertoBancario)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnTransferencia)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImprimirGrafico)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnSemGrafico)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnListaBancos)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnOcultarGrafico)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.optLivroCaixa)
        Me.LayoutControl1.Controls.Add(Me.grdControlBancos)
        Me.LayoutControl1.Controls.Add(Me.cmbBancos)
        Me.LayoutControl1.Controls.Add(Me.btnCriterio)
        Me.LayoutControl1.Controls.Add(Me.btnPeriodo)
        Me.LayoutControl1.Controls.Add(Me.ccGrafico)
        Me.LayoutControl1.Controls.Add(Me.grdControlContas)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicio)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(812, 506, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'optLivroCaixa
        '
        Me.optLivroCaixa.Location = New System.Drawing.Point(395, 34)
        Me.optLivroCaixa.MenuManager = Me.RibbonControl1
        Me.optLivroCaixa.Name = "optLivroCaixa"
        Me.optLivroCaixa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLivroCaixa.Properties.Appearance.Options.UseFont = True
        Me.optLivroCaixa.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Agrupado"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Detalhado")})
        Me.optLivroCaixa.Size = New System.Drawing.Size(182, 36)
        Me.optLivroCaixa.StyleController = Me.LayoutControl1
        Me.optLivroCaixa.TabIndex = 3
        '
        'grdControlBancos
        '
        Me.grdControlBancos.Location = New System.Drawing.Point(12, 408)
        Me.grdControlBancos.MainView = Me.grdViewBancos
        Me.grdControlBancos.MenuManager = Me.RibbonControl1
        Me.grdControlBancos.Name = "grdControlBancos"
        Me.grdControlBancos.Size = New System.Drawing.Size(274, 170)
        Me.grdControlBancos.TabIndex = 15
        Me.grdControlBancos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBancos})
        '
        'grdViewBancos
        '
        Me.grdViewBancos.GridControl = Me.grdControlBancos
        Me.grdViewBancos.Name = "grdViewBancos"
        '
        'cmbBancos
        '
        Me.cmbBancos.EnterMoveNextControl = True
        Me.cmbBancos.Location = New System.Drawing.Point(210, 50)
        Me.cmbBancos.MenuManager = Me.RibbonControl1
        Me.cmbBancos.Name = "cmbBancos"
        Me.cmbBancos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBancos.Properties.Appearance.Options.UseFont = True
        Me.cmbBancos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBancos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBancos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBancos.Size = New System.Drawing.Size(181, 20)
        Me.cmbBancos.StyleController = Me.LayoutControl1
        Me.cmbBancos.TabIndex = 2
        '
        'btnCriterio
        '
        Me.btnCriterio.Image = CType(resources.GetObject("btnCriterio.Image"), System.Drawing.Image)
        Me.btnCriterio.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCriterio.Location = New System.Drawing.Point(953, 34)
        Me.btnCriterio.Name = "btnCriterio"
        Me.btnCriterio.Size = New System.Drawing.Size(40, 36)
        Me.btnCriterio.StyleController = Me.LayoutControl1
        Me.btnCriterio.TabIndex = 7
        Me.btnCriterio.Text = "SimpleButton2"
        '
        'btnPeriodo
        '
        Me.btnPeriodo.Image = CType(resources.GetObject("btnPeriodo.Image"), System.Drawing.Image)
        Me.btnPeriodo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPeriodo.Location = New System.Drawing.Point(581, 34)
        Me.btnPeriodo.Name = "btnPeriodo"
        Me.btnPeriodo.Size = New System.Drawing.Size(40, 36)
        Me.btnPeriodo.StyleController = Me.LayoutControl1
        Me.btnPeriodo.TabIndex = 4
        Me.btnPeriodo.Text = "SimpleButton1"
        '
        'ccGrafico
        '
        XyDiagram1.AxisX.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ccGrafico.Diagram = XyDiagram1
        Me.ccGrafico.Legend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccGrafico.Legend.Shadow.Size = 4
        Me.ccGrafico.Legend.Shadow.Visible = True
        Me.ccGrafico.Location = New System.Drawing.Point(290, 408)
        Me.ccGrafico.Name = "ccGrafico"
        Series1.Name = "Saldo"
        Series1.View = LineSeriesView1
        PointSeriesLabel1.Border.Thickness = 3
        PointSeriesLabel1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        PointSeriesLabel1.LineStyle.Thickness = 3
        Series2.Label = PointSeriesLabel1
        Series2.Name = "Saída"
        Series2.ToolTipPointPattern = "{0:c2}"
        LineSeriesView2.LineStyle.Thickness = 3
        LineSeriesView2.Shadow.Size = 4
        Series2.View = LineSeriesView2
        PointSeriesLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series3.Label = PointSeriesLabel2
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        Series3.LegendPointOptions = PointOptions1
        Series3.Name = "Entrada"
        Series3.SynchronizePointOptions = False
        Series3.View = LineSeriesView3
        Me.ccGrafico.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3}
        Me.ccGrafico.SeriesTemplate.ToolTipPointPattern = "{0:c2}"
        Me.ccGrafico.SeriesTemplate.View = LineSeriesView4
        Me.ccGrafico.Size = New System.Drawing.Size(706, 170)
        Me.ccGrafico.TabIndex = 11
        '
        'grdControlContas
        '
        Me.grdControlContas.Location = New System.Drawing.Point(12, 96)
        Me.grdControlContas.MainView = Me.grdViewContas
        Me.grdControlContas.MenuManager = Me.RibbonControl1
        Me.grdControlContas.Name = "grdControlContas"
        Me.grdControlContas.Size = New System.Drawing.Size(984, 292)
        Me.grdControlContas.TabIndex = 10
        Me.grdControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContas})
        '
        'grdViewContas
        '
        Me.grdViewContas.GridControl = Me.grdControlContas
        Me.grdViewContas.Name = "grdViewContas"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(743, 50)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(206, 20)
        Me.txtCriterio.StyleController = Me.LayoutControl1
        Me.txtCriterio.TabIndex = 6
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.EnterMoveNextControl = True
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(631, 50)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(108, 20)
        Me.cmbOpcaoProcura.StyleController = Me.LayoutControl1
        Me.cmbOpcaoProcura.TabIndex = 5
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2016, 2, 4, 12, 37, 20, 323)
        Me.dtpFinal.EnterMoveNextControl = True
        Me.dtpFinal.Location = New System.Drawing.Point(112, 50)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(94, 20)
        Me.dtpFinal.StyleController = Me.LayoutControl1
        Me.dtpFinal.TabIndex = 1
        '
        'dtpInicio
        '
        Me.dtpInicio.EditValue = New Date(2016, 2, 4, 12, 37, 20, 323)
        Me.dtpInicio.EnterMoveNextControl = True
        Me.dtpInicio.Location = New System.Drawing.Point(15, 50)
        Me.dtpInicio.MenuManager = Me.RibbonControl1
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicio.Properties.Appearance.Options.UseFont = True
        Me.dtpInicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Size = New System.Drawing.Size(93, 20)
        Me.dtpInicio.StyleController = Me.LayoutControl1
        Me.dtpInicio.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgSelecaoPeriodo, Me.lcgSelecaoCriterio, Me.lciListaContas, Me.lciGrafico, Me.lciBancosLista})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcgSelecaoPeriodo
        '
        Me.lcgSelecaoPeriodo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgSelecaoPeriodo.AppearanceGroup.Options.UseFont = True
        Me.lcgSelecaoPeriodo.CustomizationFormText = "Seleção por Período"
        Me.lcgSelecaoPeriodo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDataInicial, Me.lciDataFinal, Me.lciButtonPeriodo, Me.lciBancos, Me.LayoutControlItem1})
        Me.lcgSelecaoPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.lcgSelecaoPeriodo.Name = "lcgSelecaoPeriodo"
        Me.lcgSelecaoPeriodo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgSelecaoPeriodo.Size = New System.Drawing.Size(616, 65)
        Me.lcgSelecaoPeriodo.Text = "Seleção por Período"
        '
        'lciDataInicial
        '
        Me.lciDataInicial.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataInicial.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataInicial.Control = Me.dtpInicio
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(0, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(97, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(501, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataFinal.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(97, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(98, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(501, 13)
        '
        'lciButtonPeriodo
        '
        Me.lciButtonPeriodo.Control = Me.btnPeriodo
        Me.lciButtonPeriodo.CustomizationFormText = "lciButtonPeriodo"
        Me.lciButtonPeriodo.Location = New System.Drawing.Point(566, 0)
        Me.lciButtonPeriodo.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciButtonPeriodo.MinSize = New System.Drawing.Size(44, 34)
        Me.lciButtonPeriodo.Name = "lciButtonPeriodo"
        Me.lciButtonPeriodo.Size = New System.Drawing.Size(44, 40)
        Me.lciButtonPeriodo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciButtonPeriodo.Text = "lciButtonPeriodo"
        Me.lciButtonPeriodo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciButtonPeriodo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciButtonPeriodo.TextToControlDistance = 0
        Me.lciButtonPeriodo.TextVisible = False
        '
        'lciBancos
        '
        Me.lciBancos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBancos.AppearanceItemCaption.Options.UseFont = True
        Me.lciBancos.Control = Me.cmbBancos
        Me.lciBancos.CustomizationFormText = "Bancos"
        Me.lciBancos.Location = New System.Drawing.Point(195, 0)
        Me.lciBancos.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciBancos.MinSize = New System.Drawing.Size(110, 40)
        Me.lciBancos.Name = "lciBancos"
        Me.lciBancos.Size = New System.Drawing.Size(185, 40)
        Me.lciBancos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBancos.Text = "Bancos"
        Me.lciBancos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBancos.TextSize = New System.Drawing.Size(501, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.optLivroCaixa
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(380, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(190, 50)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcgSelecaoCriterio
        '
        Me.lcgSelecaoCriterio.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgSelecaoCriterio.AppearanceGroup.Options.UseFont = True
        Me.lcgSelecaoCriterio.CustomizationFormText = "Seleção por Critério"
        Me.lcgSelecaoCriterio.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoProcura, Me.lciCriterioProcura, Me.lciButtonCriterio})
        Me.lcgSelecaoCriterio.Location = New System.Drawing.Point(616, 0)
        Me.lcgSelecaoCriterio.Name = "lcgSelecaoCriterio"
        Me.lcgSelecaoCriterio.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgSelecaoCriterio.Size = New System.Drawing.Size(372, 65)
        Me.lcgSelecaoCriterio.Text = "Seleção por Critério"
        '
        'lciOpcaoProcura
        '
        Me.lciOpcaoProcura.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcaoProcura.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcaoProcura.Control = Me.cmbOpcaoProcura
        Me.lciOpcaoProcura.CustomizationFormText = "Opção de Procura"
        Me.lciOpcaoProcura.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoProcura.MaxSize = New System.Drawing.Size(116, 0)
        Me.lciOpcaoProcura.MinSize = New System.Drawing.Size(1, 40)
        Me.lciOpcaoProcura.Name = "lciOpcaoProcura"
        Me.lciOpcaoProcura.Size = New System.Drawing.Size(112, 40)
        Me.lciOpcaoProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoProcura.Text = "Opção de Procura"
        Me.lciOpcaoProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoProcura.TextSize = New System.Drawing.Size(501, 13)
        '
        'lciCriterioProcura
        '
        Me.lciCriterioProcura.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCriterioProcura.AppearanceItemCaption.Options.UseFont = True
        Me.lciCriterioProcura.Control = Me.txtCriterio
        Me.lciCriterioProcura.CustomizationFormText = "Critério de Procura"
        Me.lciCriterioProcura.Location = New System.Drawing.Point(112, 0)
        Me.lciCriterioProcura.MinSize = New System.Drawing.Size(1, 40)
        Me.lciCriterioProcura.Name = "lciCriterioProcura"
        Me.lciCriterioProcura.Size = New System.Drawing.Size(210, 40)
        Me.lciCriterioProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioProcura.Text = "Critério de Procura"
        Me.lciCriterioProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioProcura.TextSize = New System.Drawing.Size(501, 13)
        '
        'lciButtonCriterio
        '
        Me.lciButtonCriterio.Control = Me.btnCriterio
        Me.lciButtonCriterio.CustomizationFormText = "lciButtonCriterio"
        Me.lciButtonCriterio.Location = New System.Drawing.Point(322, 0)
        Me.lciButtonCriterio.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciButtonCriterio.MinSize = New System.Drawing.Size(44, 34)
        Me.lciButtonCriterio.Name = "lciButtonCriterio"
        Me.lciButtonCriterio.Size = New System.Drawing.Size(44, 40)
        Me.lciButtonCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciButtonCriterio.Text = "lciButtonCriterio"
        Me.lciButtonCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciButtonCriterio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciButtonCriterio.TextToControlDistance = 0
        Me.lciButtonCriterio.TextVisible = False
        '
        'lciListaContas
        '
        Me.lciListaContas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciListaContas.AppearanceItemCaption.Options.UseFont = True
        Me.lciListaContas.Control = Me.grdControlContas
        Me.lciListaContas.CustomizationFormText = "LayoutControlItem1"
        Me.lciListaContas.Image = CType(resources.GetObject("lciListaContas.Image"), System.Drawing.Image)
        Me.lciListaContas.Location = New System.Drawing.Point(0, 65)
        Me.lciListaContas.Name = "lciListaContas"
        Me.lciListaContas.Size = New System.Drawing.Size(988, 315)
        Me.lciListaContas.Text = "Seleciona o Check na opção da lista e pressione o delete para Descompensar a cont" & _
    "a."
        Me.lciListaContas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaContas.TextSize = New System.Drawing.Size(501, 16)
        '
        'lciGrafico
        '
        Me.lciGrafico.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGrafico.AppearanceItemCaption.Options.UseFont = True
        Me.lciGrafico.Control = Me.ccGrafico
        Me.lciGrafico.CustomizationFormText = "Gráfico"
        Me.lciGrafico.Location = New System.Drawing.Point(278, 380)
        Me.lciGrafico.Name = "lciGrafico"
        Me.lciGrafico.Size = New System.Drawing.Size(710, 190)
        Me.lciGrafico.Text = "Gráfico"
        Me.lciGrafico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrafico.TextSize = New System.Drawing.Size(501, 13)
        '
        'lciBancosLista
        '
        Me.lciBancosLista.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBancosLista.AppearanceItemCaption.Options.UseFont = True
        Me.lciBancosLista.Control = Me.grdControlBancos
        Me.lciBancosLista.CustomizationFormText = "Bancos"
        Me.lciBancosLista.Location = New System.Drawing.Point(0, 380)
        Me.lciBancosLista.MaxSize = New System.Drawing.Size(284, 0)
        Me.lciBancosLista.MinSize = New System.Drawing.Size(1, 40)
        Me.lciBancosLista.Name = "lciBancosLista"
        Me.lciBancosLista.Size = New System.Drawing.Size(278, 190)
        Me.lciBancosLista.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBancosLista.Text = "Bancos"
        Me.lciBancosLista.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBancosLista.TextSize = New System.Drawing.Size(501, 13)
        '
        'frm_financeiro_livro_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_livro_caixa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Livro Caixa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.optLivroCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlBancos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewBancos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBancos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgSelecaoPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciButtonPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBancos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgSelecaoCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterioProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciButtonCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBancosLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
