Imports DevExpress.XtraBars
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_fatconciliado
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_fatconciliado))
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerarRelatorio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirSemGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirComGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCampos = New DevExpress.XtraBars.BarButtonItem()
        Me.btncOcultarGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFontGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.nbcFiltro = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chk_SepararEmpresas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_ExibirAcumulado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExibirCortesia = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSalvaRelatorio = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlRelatorios = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRelatorios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.optSetorFaturamento = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpinicial = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpfinal = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlContas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chcGrafico = New DevExpress.XtraCharts.ChartControl()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbcFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcFiltro.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chk_SepararEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_ExibirAcumulado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExibirCortesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRelatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRelatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSetorFaturamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chcGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerarRelatorio, Me.btnImprimirSemGrafico, Me.BarButtonItem3, Me.BarStaticItem1, Me.btnExpandir, Me.btnContrair, Me.btnVoltar, Me.btnImprimirComGrafico, Me.btnCampos, Me.btncOcultarGrafico, Me.btnFontGrid})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 66
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMarqueeProgressBar1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGerarRelatorio
        '
        Me.btnGerarRelatorio.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGerarRelatorio.Glyph = CType(resources.GetObject("btnGerarRelatorio.Glyph"), System.Drawing.Image)
        Me.btnGerarRelatorio.Id = 27
        Me.btnGerarRelatorio.LargeGlyph = CType(resources.GetObject("btnGerarRelatorio.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarRelatorio.Name = "btnGerarRelatorio"
        '
        'btnImprimirSemGrafico
        '
        Me.btnImprimirSemGrafico.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sem Gráfico"
        Me.btnImprimirSemGrafico.Glyph = CType(resources.GetObject("btnImprimirSemGrafico.Glyph"), System.Drawing.Image)
        Me.btnImprimirSemGrafico.Id = 28
        Me.btnImprimirSemGrafico.LargeGlyph = CType(resources.GetObject("btnImprimirSemGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirSemGrafico.Name = "btnImprimirSemGrafico"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Voltar"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 29
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 31
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 59
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 60
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 61
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimirComGrafico
        '
        Me.btnImprimirComGrafico.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Com Gráfico"
        Me.btnImprimirComGrafico.Glyph = CType(resources.GetObject("btnImprimirComGrafico.Glyph"), System.Drawing.Image)
        Me.btnImprimirComGrafico.Id = 62
        Me.btnImprimirComGrafico.LargeGlyph = CType(resources.GetObject("btnImprimirComGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirComGrafico.Name = "btnImprimirComGrafico"
        '
        'btnCampos
        '
        Me.btnCampos.Caption = "Campos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCampos.Glyph = CType(resources.GetObject("btnCampos.Glyph"), System.Drawing.Image)
        Me.btnCampos.Id = 63
        Me.btnCampos.LargeGlyph = CType(resources.GetObject("btnCampos.LargeGlyph"), System.Drawing.Image)
        Me.btnCampos.Name = "btnCampos"
        '
        'btncOcultarGrafico
        '
        Me.btncOcultarGrafico.Caption = "Ocultar /Visualizar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico"
        Me.btncOcultarGrafico.Glyph = CType(resources.GetObject("btncOcultarGrafico.Glyph"), System.Drawing.Image)
        Me.btncOcultarGrafico.Id = 64
        Me.btncOcultarGrafico.LargeGlyph = CType(resources.GetObject("btncOcultarGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btncOcultarGrafico.Name = "btncOcultarGrafico"
        '
        'btnFontGrid
        '
        Me.btnFontGrid.Caption = "Fonte da" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grid"
        Me.btnFontGrid.Glyph = CType(resources.GetObject("btnFontGrid.Glyph"), System.Drawing.Image)
        Me.btnFontGrid.Id = 65
        Me.btnFontGrid.LargeGlyph = CType(resources.GetObject("btnFontGrid.LargeGlyph"), System.Drawing.Image)
        Me.btnFontGrid.Name = "btnFontGrid"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operação"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.Glyph = CType(resources.GetObject("RibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerarRelatorio)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimirSemGrafico)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnImprimirComGrafico)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnExpandir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnContrair)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnCampos)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btncOcultarGrafico)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnFontGrid)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'nbcFiltro
        '
        Me.nbcFiltro.ActiveGroup = Me.NavBarGroup1
        Me.nbcFiltro.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.nbcFiltro.Dock = System.Windows.Forms.DockStyle.Left
        Me.nbcFiltro.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.nbcFiltro.Location = New System.Drawing.Point(0, 115)
        Me.nbcFiltro.Name = "nbcFiltro"
        Me.nbcFiltro.OptionsNavPane.ExpandedWidth = 682
        Me.nbcFiltro.OptionsNavPane.ShowGroupImageInHeader = True
        Me.nbcFiltro.OptionsNavPane.ShowOverflowPanel = False
        Me.nbcFiltro.OptionsNavPane.ShowSplitter = False
        Me.nbcFiltro.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcFiltro.Size = New System.Drawing.Size(682, 522)
        Me.nbcFiltro.TabIndex = 18
        Me.nbcFiltro.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtro"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 147
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LayoutControl1)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(682, 443)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.chk_SepararEmpresas)
        Me.LayoutControl1.Controls.Add(Me.chk_ExibirAcumulado)
        Me.LayoutControl1.Controls.Add(Me.chkExibirCortesia)
        Me.LayoutControl1.Controls.Add(Me.btnSalvaRelatorio)
        Me.LayoutControl1.Controls.Add(Me.grdControlRelatorios)
        Me.LayoutControl1.Controls.Add(Me.txtTitulo)
        Me.LayoutControl1.Controls.Add(Me.optSetorFaturamento)
        Me.LayoutControl1.Controls.Add(Me.dtpinicial)
        Me.LayoutControl1.Controls.Add(Me.grdControlEmpresas)
        Me.LayoutControl1.Controls.Add(Me.dtpfinal)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(725, 382, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(682, 443)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chk_SepararEmpresas
        '
        Me.chk_SepararEmpresas.Location = New System.Drawing.Point(2, 143)
        Me.chk_SepararEmpresas.MenuManager = Me.RibbonControl1
        Me.chk_SepararEmpresas.Name = "chk_SepararEmpresas"
        Me.chk_SepararEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SepararEmpresas.Properties.Appearance.Options.UseFont = True
        Me.chk_SepararEmpresas.Properties.Caption = "Separar por Empresas"
        Me.chk_SepararEmpresas.Size = New System.Drawing.Size(320, 19)
        Me.chk_SepararEmpresas.StyleController = Me.LayoutControl1
        Me.chk_SepararEmpresas.TabIndex = 16
        '
        'chk_ExibirAcumulado
        '
        Me.chk_ExibirAcumulado.Location = New System.Drawing.Point(2, 119)
        Me.chk_ExibirAcumulado.MenuManager = Me.RibbonControl1
        Me.chk_ExibirAcumulado.Name = "chk_ExibirAcumulado"
        Me.chk_ExibirAcumulado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ExibirAcumulado.Properties.Appearance.Options.UseFont = True
        Me.chk_ExibirAcumulado.Properties.Caption = "Exibir dados Acumulado"
        Me.chk_ExibirAcumulado.Size = New System.Drawing.Size(320, 19)
        Me.chk_ExibirAcumulado.StyleController = Me.LayoutControl1
        Me.chk_ExibirAcumulado.TabIndex = 15
        Me.chk_ExibirAcumulado.ToolTip = "Ultilize esta opção caso queira visualizar o acumulado do faturamento ou o siste" & _
            "ma esteja com versão antiga do vendas nos caixas"
        '
        'chkExibirCortesia
        '
        Me.chkExibirCortesia.Location = New System.Drawing.Point(2, 95)
        Me.chkExibirCortesia.MenuManager = Me.RibbonControl1
        Me.chkExibirCortesia.Name = "chkExibirCortesia"
        Me.chkExibirCortesia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibirCortesia.Properties.Appearance.Options.UseFont = True
        Me.chkExibirCortesia.Properties.Caption = "Exibir Cortesia"
        Me.chkExibirCortesia.Size = New System.Drawing.Size(320, 19)
        Me.chkExibirCortesia.StyleController = Me.LayoutControl1
        Me.chkExibirCortesia.TabIndex = 14
        '
        'btnSalvaRelatorio
        '
        Me.btnSalvaRelatorio.Image = CType(resources.GetObject("btnSalvaRelatorio.Image"), System.Drawing.Image)
        Me.btnSalvaRelatorio.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaRelatorio.Location = New System.Drawing.Point(640, 2)
        Me.btnSalvaRelatorio.Name = "btnSalvaRelatorio"
        Me.btnSalvaRelatorio.Size = New System.Drawing.Size(40, 38)
        Me.btnSalvaRelatorio.StyleController = Me.LayoutControl1
        Me.btnSalvaRelatorio.TabIndex = 13
        Me.btnSalvaRelatorio.Text = "SimpleButton1"
        '
        'grdControlRelatorios
        '
        Me.grdControlRelatorios.Location = New System.Drawing.Point(326, 60)
        Me.grdControlRelatorios.MainView = Me.grdViewRelatorios
        Me.grdControlRelatorios.MenuManager = Me.RibbonControl1
        Me.grdControlRelatorios.Name = "grdControlRelatorios"
        Me.grdControlRelatorios.Size = New System.Drawing.Size(354, 381)
        Me.grdControlRelatorios.TabIndex = 12
        Me.grdControlRelatorios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRelatorios})
        '
        'grdViewRelatorios
        '
        Me.grdViewRelatorios.GridControl = Me.grdControlRelatorios
        Me.grdViewRelatorios.Name = "grdViewRelatorios"
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New System.Drawing.Point(326, 21)
        Me.txtTitulo.MenuManager = Me.RibbonControl1
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.Properties.Appearance.Options.UseFont = True
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Size = New System.Drawing.Size(310, 20)
        Me.txtTitulo.StyleController = Me.LayoutControl1
        Me.txtTitulo.TabIndex = 11
        '
        'optSetorFaturamento
        '
        Me.optSetorFaturamento.EnterMoveNextControl = True
        Me.optSetorFaturamento.Location = New System.Drawing.Point(2, 61)
        Me.optSetorFaturamento.MenuManager = Me.RibbonControl1
        Me.optSetorFaturamento.Name = "optSetorFaturamento"
        Me.optSetorFaturamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSetorFaturamento.Properties.Appearance.Options.UseFont = True
        Me.optSetorFaturamento.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Faturamento Pdv"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Faturamento Financeiro")})
        Me.optSetorFaturamento.Size = New System.Drawing.Size(320, 30)
        Me.optSetorFaturamento.StyleController = Me.LayoutControl1
        Me.optSetorFaturamento.TabIndex = 10
        '
        'dtpinicial
        '
        Me.dtpinicial.EditValue = Nothing
        Me.dtpinicial.EnterMoveNextControl = True
        Me.dtpinicial.Location = New System.Drawing.Point(2, 18)
        Me.dtpinicial.Name = "dtpinicial"
        Me.dtpinicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpinicial.Properties.Appearance.Options.UseFont = True
        Me.dtpinicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicial.Size = New System.Drawing.Size(168, 20)
        Me.dtpinicial.StyleController = Me.LayoutControl1
        Me.dtpinicial.TabIndex = 8
        '
        'grdControlEmpresas
        '
        Me.grdControlEmpresas.Location = New System.Drawing.Point(2, 183)
        Me.grdControlEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControlEmpresas.Name = "grdControlEmpresas"
        Me.grdControlEmpresas.Size = New System.Drawing.Size(320, 258)
        Me.grdControlEmpresas.TabIndex = 7
        Me.grdControlEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControlEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        Me.grdViewEmpresas.OptionsView.ShowGroupPanel = False
        Me.grdViewEmpresas.PaintStyleName = "Flat"
        '
        'dtpfinal
        '
        Me.dtpfinal.EditValue = Nothing
        Me.dtpfinal.EnterMoveNextControl = True
        Me.dtpfinal.Location = New System.Drawing.Point(174, 18)
        Me.dtpfinal.Name = "dtpfinal"
        Me.dtpfinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfinal.Properties.Appearance.Options.UseFont = True
        Me.dtpfinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Size = New System.Drawing.Size(148, 20)
        Me.dtpfinal.StyleController = Me.LayoutControl1
        Me.dtpfinal.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(682, 443)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.dtpinicial
        Me.LayoutControlItem1.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(172, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Data Inicial"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(236, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.dtpfinal
        Me.LayoutControlItem2.CustomizationFormText = "Data Final"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(152, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Data Final"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(236, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.optSetorFaturamento
        Me.LayoutControlItem3.CustomizationFormText = "Setor do Faturamento"
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 53)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 53)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(324, 53)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Setor do Faturamento"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(236, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.grdControlEmpresas
        Me.LayoutControlItem4.CustomizationFormText = "Empresas"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(324, 278)
        Me.LayoutControlItem4.Text = "Empresas"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(236, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtTitulo
        Me.LayoutControlItem5.CustomizationFormText = "Favorito"
        Me.LayoutControlItem5.Image = CType(resources.GetObject("LayoutControlItem5.Image"), System.Drawing.Image)
        Me.LayoutControlItem5.Location = New System.Drawing.Point(324, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(150, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(314, 42)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Favorito"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(236, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.grdControlRelatorios
        Me.LayoutControlItem6.CustomizationFormText = "Relatórios(Delete=Exclui relatório criado)"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(324, 42)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(150, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(358, 401)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Relatórios(Delete=Exclui relatório criado)"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(236, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnSalvaRelatorio
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(638, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.chkExibirCortesia
        Me.LayoutControlItem10.CustomizationFormText = " "
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = " "
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        Me.LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.chk_ExibirAcumulado
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.chk_SepararEmpresas
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'grdControlContas
        '
        Me.grdControlContas.Location = New System.Drawing.Point(2, 2)
        Me.grdControlContas.MainView = Me.grdViewContas
        Me.grdControlContas.Name = "grdControlContas"
        Me.grdControlContas.Size = New System.Drawing.Size(322, 310)
        Me.grdControlContas.TabIndex = 2
        Me.grdControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContas})
        '
        'grdViewContas
        '
        Me.grdViewContas.GridControl = Me.grdControlContas
        Me.grdViewContas.Name = "grdViewContas"
        '
        'chcGrafico
        '
        XyDiagram1.AxisX.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.chcGrafico.Diagram = XyDiagram1
        Me.chcGrafico.Location = New System.Drawing.Point(2, 316)
        Me.chcGrafico.Name = "chcGrafico"
        Series1.Name = "Series 1"
        Series2.Name = "Series 2"
        Me.chcGrafico.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Currency
        SideBySideBarSeriesLabel1.PointOptions = PointOptions1
        Me.chcGrafico.SeriesTemplate.Label = SideBySideBarSeriesLabel1
        Me.chcGrafico.SeriesTemplate.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.chcGrafico.Size = New System.Drawing.Size(322, 204)
        Me.chcGrafico.TabIndex = 0
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Gerar"
        Me.BarLargeButtonItem1.Glyph = CType(resources.GetObject("BarLargeButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarLargeButtonItem1.Id = 7
        Me.BarLargeButtonItem1.LargeGlyph = CType(resources.GetObject("BarLargeButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.chcGrafico)
        Me.LayoutControl2.Controls.Add(Me.grdControlContas)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(682, 115)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1062, 438, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(326, 522)
        Me.LayoutControl2.TabIndex = 21
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(326, 522)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlContas
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(326, 314)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chcGrafico
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(326, 208)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'frm_relatorio_fatconciliado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl2)
        Me.Controls.Add(Me.nbcFiltro)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_relatorio_fatconciliado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Faturamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbcFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcFiltro.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chk_SepararEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_ExibirAcumulado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExibirCortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRelatorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRelatorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSetorFaturamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chcGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents nbcFiltro As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents grdControlContas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGerarRelatorio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimirSemGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents dtpfinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpinicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents chcGrafico As DevExpress.XtraCharts.ChartControl
    Friend WithEvents grdControlEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents optSetorFaturamento As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSalvaRelatorio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlRelatorios As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkExibirCortesia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirComGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCampos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btncOcultarGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chk_SepararEmpresas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk_ExibirAcumulado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFontGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
