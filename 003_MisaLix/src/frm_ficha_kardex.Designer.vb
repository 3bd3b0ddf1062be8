<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ficha_kardex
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ficha_kardex))
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView3 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView4 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim LineSeriesView5 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Me.rbcontrolFichaKardex = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirFichaKardex = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnCarregar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirSemGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultarGrafico = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnFontGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.rbpOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.rbStatusRequisicaoMercadoria = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.grdControlFichaKardex = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFichaKardex = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpDataFinal = New DevExpress.XtraEditors.DateEdit()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.dtpDataInicial = New DevExpress.XtraEditors.DateEdit()
        Me.txtDescricaoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.btnPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.optUnidade = New DevExpress.XtraEditors.RadioGroup()
        Me.crtKardex = New DevExpress.XtraCharts.ChartControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCarrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rbcontrolFichaKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFichaKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFichaKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.optUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.crtKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCarrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbcontrolFichaKardex
        '
        Me.rbcontrolFichaKardex.ExpandCollapseItem.Id = 0
        Me.rbcontrolFichaKardex.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbcontrolFichaKardex.ExpandCollapseItem, Me.btnNovo, Me.btnImprimirFichaKardex, Me.btnVoltar, Me.bsiGw, Me.btnCarregar, Me.btnImprimirSemGrafico, Me.btnOcultarGrafico, Me.BarEditItem1, Me.btnFontGrid, Me.lblEmpresa})
        Me.rbcontrolFichaKardex.Location = New System.Drawing.Point(0, 0)
        Me.rbcontrolFichaKardex.MaxItemId = 17
        Me.rbcontrolFichaKardex.Name = "rbcontrolFichaKardex"
        Me.rbcontrolFichaKardex.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpOperacao})
        Me.rbcontrolFichaKardex.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4})
        Me.rbcontrolFichaKardex.ShowCategoryInCaption = False
        Me.rbcontrolFichaKardex.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbcontrolFichaKardex.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.rbcontrolFichaKardex.ShowToolbarCustomizeItem = False
        Me.rbcontrolFichaKardex.Size = New System.Drawing.Size(1008, 115)
        Me.rbcontrolFichaKardex.StatusBar = Me.rbStatusRequisicaoMercadoria
        Me.rbcontrolFichaKardex.Toolbar.ShowCustomizeItem = False
        Me.rbcontrolFichaKardex.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Nova " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ficha(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnImprimirFichaKardex
        '
        Me.btnImprimirFichaKardex.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "com Gráfico"
        Me.btnImprimirFichaKardex.Glyph = CType(resources.GetObject("btnImprimirFichaKardex.Glyph"), System.Drawing.Image)
        Me.btnImprimirFichaKardex.Id = 2
        Me.btnImprimirFichaKardex.LargeGlyph = CType(resources.GetObject("btnImprimirFichaKardex.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirFichaKardex.Name = "btnImprimirFichaKardex"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 5
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnCarregar
        '
        Me.btnCarregar.Caption = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produto(F5)"
        Me.btnCarregar.Glyph = CType(resources.GetObject("btnCarregar.Glyph"), System.Drawing.Image)
        Me.btnCarregar.Id = 7
        Me.btnCarregar.LargeGlyph = CType(resources.GetObject("btnCarregar.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregar.Name = "btnCarregar"
        '
        'btnImprimirSemGrafico
        '
        Me.btnImprimirSemGrafico.Caption = "Imprimir"
        Me.btnImprimirSemGrafico.Glyph = CType(resources.GetObject("btnImprimirSemGrafico.Glyph"), System.Drawing.Image)
        Me.btnImprimirSemGrafico.Id = 8
        Me.btnImprimirSemGrafico.LargeGlyph = CType(resources.GetObject("btnImprimirSemGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirSemGrafico.Name = "btnImprimirSemGrafico"
        '
        'btnOcultarGrafico
        '
        Me.btnOcultarGrafico.Caption = "Ocultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico"
        Me.btnOcultarGrafico.Glyph = CType(resources.GetObject("btnOcultarGrafico.Glyph"), System.Drawing.Image)
        Me.btnOcultarGrafico.Id = 9
        Me.btnOcultarGrafico.LargeGlyph = CType(resources.GetObject("btnOcultarGrafico.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultarGrafico.Name = "btnOcultarGrafico"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Imprimir Todas as SubGrid"
        Me.BarEditItem1.Edit = Me.RepositoryItemCheckEdit4
        Me.BarEditItem1.Id = 14
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'btnFontGrid
        '
        Me.btnFontGrid.Caption = "Fonte da" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grid"
        Me.btnFontGrid.Glyph = CType(resources.GetObject("btnFontGrid.Glyph"), System.Drawing.Image)
        Me.btnFontGrid.Id = 15
        Me.btnFontGrid.LargeGlyph = CType(resources.GetObject("btnFontGrid.LargeGlyph"), System.Drawing.Image)
        Me.btnFontGrid.Name = "btnFontGrid"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 16
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rbpOperacao
        '
        Me.rbpOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup7, Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup8, Me.RibbonPageGroup4})
        Me.rbpOperacao.Name = "rbpOperacao"
        Me.rbpOperacao.Text = "Operação"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCarregar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarEditItem1)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimirFichaKardex)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Visible = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImprimirSemGrafico)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnOcultarGrafico)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Visible = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnFontGrid)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'rbStatusRequisicaoMercadoria
        '
        Me.rbStatusRequisicaoMercadoria.ItemLinks.Add(Me.bsiGw)
        Me.rbStatusRequisicaoMercadoria.ItemLinks.Add(Me.lblEmpresa)
        Me.rbStatusRequisicaoMercadoria.Location = New System.Drawing.Point(0, 705)
        Me.rbStatusRequisicaoMercadoria.Name = "rbStatusRequisicaoMercadoria"
        Me.rbStatusRequisicaoMercadoria.Ribbon = Me.rbcontrolFichaKardex
        Me.rbStatusRequisicaoMercadoria.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'grdControlFichaKardex
        '
        Me.grdControlFichaKardex.Location = New System.Drawing.Point(5, 80)
        Me.grdControlFichaKardex.MainView = Me.grdViewFichaKardex
        Me.grdControlFichaKardex.MenuManager = Me.rbcontrolFichaKardex
        Me.grdControlFichaKardex.Name = "grdControlFichaKardex"
        Me.grdControlFichaKardex.Size = New System.Drawing.Size(998, 276)
        Me.grdControlFichaKardex.TabIndex = 8
        Me.grdControlFichaKardex.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFichaKardex})
        '
        'grdViewFichaKardex
        '
        Me.grdViewFichaKardex.GridControl = Me.grdControlFichaKardex
        Me.grdViewFichaKardex.Name = "grdViewFichaKardex"
        Me.grdViewFichaKardex.OptionsView.ShowGroupPanel = False
        '
        'dtpDataFinal
        '
        Me.dtpDataFinal.EditValue = Nothing
        Me.dtpDataFinal.Location = New System.Drawing.Point(854, 40)
        Me.dtpDataFinal.Name = "dtpDataFinal"
        Me.dtpDataFinal.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDataFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataFinal.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDataFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpDataFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinal.Size = New System.Drawing.Size(109, 20)
        Me.dtpDataFinal.TabIndex = 4
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(396, 40)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoProduto.TabIndex = 2
        '
        'dtpDataInicial
        '
        Me.dtpDataInicial.EditValue = Nothing
        Me.dtpDataInicial.EnterMoveNextControl = True
        Me.dtpDataInicial.Location = New System.Drawing.Point(741, 40)
        Me.dtpDataInicial.Name = "dtpDataInicial"
        Me.dtpDataInicial.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDataInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataInicial.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDataInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpDataInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicial.Size = New System.Drawing.Size(109, 20)
        Me.dtpDataInicial.TabIndex = 3
        '
        'txtDescricaoSetorEstoque
        '
        Me.txtDescricaoSetorEstoque.EnterMoveNextControl = True
        Me.txtDescricaoSetorEstoque.Location = New System.Drawing.Point(5, 40)
        Me.txtDescricaoSetorEstoque.Name = "txtDescricaoSetorEstoque"
        Me.txtDescricaoSetorEstoque.Properties.AllowMouseWheel = False
        Me.txtDescricaoSetorEstoque.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoque.Properties.HideSelection = False
        Me.txtDescricaoSetorEstoque.Properties.ReadOnly = True
        Me.txtDescricaoSetorEstoque.Size = New System.Drawing.Size(183, 20)
        Me.txtDescricaoSetorEstoque.TabIndex = 0
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisa.Appearance.Options.UseFont = True
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisa.Location = New System.Drawing.Point(967, 24)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(36, 36)
        Me.btnPesquisa.TabIndex = 5
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.optUnidade)
        Me.LayoutControl1.Controls.Add(Me.crtKardex)
        Me.LayoutControl1.Controls.Add(Me.lblDescricao)
        Me.LayoutControl1.Controls.Add(Me.grdControlFichaKardex)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisa)
        Me.LayoutControl1.Controls.Add(Me.dtpDataFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpDataInicial)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoSetorEstoque)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(812, 506, 250, 350)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 11
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'optUnidade
        '
        Me.optUnidade.EnterMoveNextControl = True
        Me.optUnidade.Location = New System.Drawing.Point(192, 40)
        Me.optUnidade.MenuManager = Me.rbcontrolFichaKardex
        Me.optUnidade.Name = "optUnidade"
        Me.optUnidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnidade.Properties.Appearance.Options.UseFont = True
        Me.optUnidade.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Venda"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Compra"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Ambos")})
        Me.optUnidade.Size = New System.Drawing.Size(200, 20)
        Me.optUnidade.TabIndex = 1
        '
        'crtKardex
        '
        XyDiagram2.AxisX.Range.AlwaysShowZeroLevel = True
        XyDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.AlwaysShowZeroLevel = True
        XyDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        Me.crtKardex.Diagram = XyDiagram2
        Me.crtKardex.Location = New System.Drawing.Point(5, 376)
        Me.crtKardex.Name = "crtKardex"
        PointSeriesLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series2.Label = PointSeriesLabel2
        Series2.Name = "Estoque"
        Series2.View = LineSeriesView3
        Series3.Name = "Saida"
        Series3.View = LineSeriesView4
        Series4.Name = "Entrada"
        Series4.View = LineSeriesView5
        Me.crtKardex.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2, Series3, Series4}
        Me.crtKardex.SeriesTemplate.View = LineSeriesView2
        Me.crtKardex.Size = New System.Drawing.Size(998, 209)
        Me.crtKardex.TabIndex = 10
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblDescricao.Location = New System.Drawing.Point(520, 40)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(217, 20)
        Me.lblDescricao.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Dados do Produto"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lciBtnCarrega, Me.LayoutControlItem7, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup2.Text = "Dados do Produto"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtDescricaoSetorEstoque
        Me.LayoutControlItem1.CustomizationFormText = "Setor de Estoque(F2 - Consulta)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(187, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Setor de Estoque(F2 - Consulta)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtCodigoProduto
        Me.LayoutControlItem2.CustomizationFormText = "Código (F2-Consulta)"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(391, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Código (F2-Consulta)"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.dtpDataInicial
        Me.LayoutControlItem4.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(736, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Inicial"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.dtpDataFinal
        Me.LayoutControlItem5.CustomizationFormText = "Data Final"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(849, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Data Final"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(179, 13)
        '
        'lciBtnCarrega
        '
        Me.lciBtnCarrega.Control = Me.btnPesquisa
        Me.lciBtnCarrega.CustomizationFormText = "lciBtnCarrega"
        Me.lciBtnCarrega.Location = New System.Drawing.Point(962, 0)
        Me.lciBtnCarrega.MaxSize = New System.Drawing.Size(44, 60)
        Me.lciBtnCarrega.MinSize = New System.Drawing.Size(1, 1)
        Me.lciBtnCarrega.Name = "lciBtnCarrega"
        Me.lciBtnCarrega.Size = New System.Drawing.Size(40, 40)
        Me.lciBtnCarrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCarrega.Text = "lciBtnCarrega"
        Me.lciBtnCarrega.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnCarrega.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCarrega.TextToControlDistance = 0
        Me.lciBtnCarrega.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.grdControlFichaKardex
        Me.LayoutControlItem7.CustomizationFormText = "Listagem"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1002, 296)
        Me.LayoutControlItem7.Text = "Listagem"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.lblDescricao
        Me.LayoutControlItem3.CustomizationFormText = "Descrição do Produto"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(515, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(221, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Descrição do Produto"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.crtKardex
        Me.LayoutControlItem6.CustomizationFormText = "Gráfco"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1002, 229)
        Me.LayoutControlItem6.Text = "Gráfco"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(179, 13)
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.optUnidade
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(187, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(234, 44)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Unidade Produto"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(179, 13)
        '
        'frm_ficha_kardex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.rbStatusRequisicaoMercadoria)
        Me.Controls.Add(Me.rbcontrolFichaKardex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_ficha_kardex"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Kardex"
        CType(Me.rbcontrolFichaKardex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFichaKardex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFichaKardex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.optUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.crtKardex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCarrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbcontrolFichaKardex As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimirFichaKardex As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpOperacao As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbStatusRequisicaoMercadoria As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsiGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents grdControlFichaKardex As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFichaKardex As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtpDataFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCodigoProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpDataInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDescricaoSetorEstoque As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnPesquisa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciBtnCarrega As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCarregar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents crtKardex As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirSemGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOcultarGrafico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnFontGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents optUnidade As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
