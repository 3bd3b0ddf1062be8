Partial Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mala_direta))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.prgbar = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirEtiqueta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroModeloEtiqueta = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtdatafinal = New System.Windows.Forms.TextBox()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdatainicio = New System.Windows.Forms.TextBox()
        Me.txtdiasempedidos = New System.Windows.Forms.MaskedTextBox()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtvalormes = New System.Windows.Forms.MaskedTextBox()
        Me.txtidade = New System.Windows.Forms.TextBox()
        Me.lblpagina = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cbooperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cbooperadoridade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cbopessoa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosexo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.lblRamoAtive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkCbBRamoAtividade = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosetor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbclientessistema = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkativosistema = New DevExpress.XtraEditors.CheckEdit()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.optliquido = New System.Windows.Forms.RadioButton()
        Me.optbruto = New System.Windows.Forms.RadioButton()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.optvencimento = New System.Windows.Forms.RadioButton()
        Me.optcompensacao = New System.Windows.Forms.RadioButton()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.txtQuantidadeEtiqueta = New DevExpress.XtraEditors.TextEdit()
        Me.lblQuantidadeEtiquetas = New System.Windows.Forms.Label()
        Me.chkImprimiRemetente = New DevExpress.XtraEditors.CheckEdit()
        Me.txtComecarEtiqueta = New DevExpress.XtraEditors.TextEdit()
        Me.lblComecaEtiqueta = New DevExpress.XtraEditors.LabelControl()
        Me.cboEtiquetaModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NavBarGroupControlContainer7 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.nbGroupEmpresas = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarSeparatorItem1 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblData = New DevExpress.XtraEditors.LabelControl()
        Me.txtData = New System.Windows.Forms.MaskedTextBox()
        Me.lblAviso = New DevExpress.XtraEditors.LabelControl()
        Me.txtAtaSaldo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnComprar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeRemetente = New DevExpress.XtraEditors.TextEdit()
        Me.lblSalvoEnvio = New DevExpress.XtraEditors.LabelControl()
        Me.txtSaldoEnvio = New DevExpress.XtraEditors.TextEdit()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtHorario = New System.Windows.Forms.MaskedTextBox()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPrevDataHoraEnvio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSemana = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDiaSemana = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDiaSemana = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPeriodo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtModelo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtqtdestiqueta = New System.Windows.Forms.TextBox()
        Me.lbldescricaoetiqueta = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcodigoprodutoetiqueta = New System.Windows.Forms.TextBox()
        Me.chkexibirvaloretiqueta = New System.Windows.Forms.CheckBox()
        Me.chkexibircodigoetiqueta = New System.Windows.Forms.CheckBox()
        Me.chkexibirdescricaoetiqueta = New System.Windows.Forms.CheckBox()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cbosetorcadastroetiqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cbomodeloetiqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NavBarGroup8 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup9 = New DevExpress.XtraNavBar.NavBarGroup()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbooperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbooperadoridade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbopessoa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosexo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.ChkCbBRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbclientessistema.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkativosistema.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.txtQuantidadeEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimiRemetente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComecarEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEtiquetaModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer7.SuspendLayout()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage7.SuspendLayout()
        Me.XtraTabPage8.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtNomeRemetente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldoEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDataHoraEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSemana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDiaSemana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPeriodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage9.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.cbosetorcadastroetiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbomodeloetiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.prgbar, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.btnImprimirEtiqueta, Me.btnCadastroModeloEtiqueta})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 26
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMarqueeProgressBar1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1017, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.[Hidden]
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
        Me.BarButtonItem1.Caption = "Voltar"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Carregar Todos"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'prgbar
        '
        Me.prgbar.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.prgbar.Id = 4
        Me.prgbar.Name = "prgbar"
        Me.prgbar.Width = 250
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Expandir"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 5
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Contrair"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 6
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Imprimir"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 7
        Me.BarButtonItem5.LargeGlyph = CType(resources.GetObject("BarButtonItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 8
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Carregar Mapa"
        Me.BarButtonItem7.Glyph = CType(resources.GetObject("BarButtonItem7.Glyph"), System.Drawing.Image)
        Me.BarButtonItem7.Id = 9
        Me.BarButtonItem7.LargeGlyph = CType(resources.GetObject("BarButtonItem7.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Imprimir"
        Me.BarButtonItem8.Glyph = CType(resources.GetObject("BarButtonItem8.Glyph"), System.Drawing.Image)
        Me.BarButtonItem8.Id = 10
        Me.BarButtonItem8.LargeGlyph = CType(resources.GetObject("BarButtonItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Obter Localização"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 11
        Me.BarButtonItem9.LargeGlyph = CType(resources.GetObject("BarButtonItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Novo Modelo"
        Me.BarButtonItem10.Glyph = CType(resources.GetObject("BarButtonItem10.Glyph"), System.Drawing.Image)
        Me.BarButtonItem10.Id = 12
        Me.BarButtonItem10.LargeGlyph = CType(resources.GetObject("BarButtonItem10.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Enviar Email"
        Me.BarButtonItem11.Glyph = CType(resources.GetObject("BarButtonItem11.Glyph"), System.Drawing.Image)
        Me.BarButtonItem11.Id = 13
        Me.BarButtonItem11.LargeGlyph = CType(resources.GetObject("BarButtonItem11.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Gerar"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 14
        Me.BarButtonItem12.LargeGlyph = CType(resources.GetObject("BarButtonItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Novo Modelo"
        Me.BarButtonItem13.Glyph = CType(resources.GetObject("BarButtonItem13.Glyph"), System.Drawing.Image)
        Me.BarButtonItem13.Id = 15
        Me.BarButtonItem13.LargeGlyph = CType(resources.GetObject("BarButtonItem13.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Campanha"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 16
        Me.BarButtonItem14.LargeGlyph = CType(resources.GetObject("BarButtonItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Gerar Campanha"
        Me.BarButtonItem15.Glyph = CType(resources.GetObject("BarButtonItem15.Glyph"), System.Drawing.Image)
        Me.BarButtonItem15.Id = 17
        Me.BarButtonItem15.LargeGlyph = CType(resources.GetObject("BarButtonItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Gerar Campanha"
        Me.BarButtonItem16.Glyph = CType(resources.GetObject("BarButtonItem16.Glyph"), System.Drawing.Image)
        Me.BarButtonItem16.Id = 18
        Me.BarButtonItem16.LargeGlyph = CType(resources.GetObject("BarButtonItem16.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Excluir Modelo"
        Me.BarButtonItem17.Glyph = CType(resources.GetObject("BarButtonItem17.Glyph"), System.Drawing.Image)
        Me.BarButtonItem17.Id = 19
        Me.BarButtonItem17.LargeGlyph = CType(resources.GetObject("BarButtonItem17.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Excluir Campanha"
        Me.BarButtonItem18.Glyph = CType(resources.GetObject("BarButtonItem18.Glyph"), System.Drawing.Image)
        Me.BarButtonItem18.Id = 20
        Me.BarButtonItem18.LargeGlyph = CType(resources.GetObject("BarButtonItem18.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Relatórios online"
        Me.BarButtonItem19.Glyph = CType(resources.GetObject("BarButtonItem19.Glyph"), System.Drawing.Image)
        Me.BarButtonItem19.Id = 21
        Me.BarButtonItem19.LargeGlyph = CType(resources.GetObject("BarButtonItem19.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'btnImprimirEtiqueta
        '
        Me.btnImprimirEtiqueta.Caption = "Imprimir Etiqueta"
        Me.btnImprimirEtiqueta.Glyph = CType(resources.GetObject("btnImprimirEtiqueta.Glyph"), System.Drawing.Image)
        Me.btnImprimirEtiqueta.Id = 23
        Me.btnImprimirEtiqueta.LargeGlyph = CType(resources.GetObject("btnImprimirEtiqueta.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirEtiqueta.Name = "btnImprimirEtiqueta"
        '
        'btnCadastroModeloEtiqueta
        '
        Me.btnCadastroModeloEtiqueta.Caption = "Cadastrar Modelo de Etiqueta"
        Me.btnCadastroModeloEtiqueta.Glyph = CType(resources.GetObject("btnCadastroModeloEtiqueta.Glyph"), System.Drawing.Image)
        Me.btnCadastroModeloEtiqueta.Id = 24
        Me.btnCadastroModeloEtiqueta.LargeGlyph = CType(resources.GetObject("btnCadastroModeloEtiqueta.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroModeloEtiqueta.Name = "btnCadastroModeloEtiqueta"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup18, Me.RibbonPageGroup19, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnImprimirEtiqueta)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.ShowCaptionButton = False
        '
        'RibbonPageGroup19
        '
        Me.RibbonPageGroup19.AllowTextClipping = False
        Me.RibbonPageGroup19.ItemLinks.Add(Me.btnCadastroModeloEtiqueta)
        Me.RibbonPageGroup19.Name = "RibbonPageGroup19"
        Me.RibbonPageGroup19.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Mapa"
        Me.RibbonPage2.Visible = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup13, Me.RibbonPageGroup15, Me.RibbonPageGroup16, Me.RibbonPageGroup17})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Email Marketing"
        Me.RibbonPage3.Visible = False
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.ShowCaptionButton = False
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.ShowCaptionButton = False
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup12})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Etiqueta/Envelope"
        Me.RibbonPage4.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.prgbar)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 667)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1017, 25)
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup4
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2, Me.NavBarGroup3, Me.NavBarGroup4, Me.NavBarGroup6, Me.NavBarGroup5, Me.nbGroupEmpresas})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarSeparatorItem1})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 115)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 235
        Me.NavBarControl1.Size = New System.Drawing.Size(235, 552)
        Me.NavBarControl1.TabIndex = 19
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "Filtro"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup4.Expanded = True
        Me.NavBarGroup4.GroupClientHeight = 336
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.LargeImage = CType(resources.GetObject("NavBarGroup4.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblEndereco)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtEndereco)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtdatafinal)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl22)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl21)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtdatainicio)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtdiasempedidos)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl17)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtvalormes)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.txtidade)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.lblpagina)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.SimpleButton1)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl7)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl6)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.cbooperador)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl5)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.cbooperadoridade)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl4)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.cbopessoa)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl3)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LabelControl2)
        Me.NavBarGroupControlContainer4.Controls.Add(Me.cbosexo)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(227, 332)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'lblEndereco
        '
        Me.lblEndereco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.Location = New System.Drawing.Point(6, 238)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(52, 13)
        Me.lblEndereco.TabIndex = 29
        Me.lblEndereco.Text = "Endereço"
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(7, 257)
        Me.txtEndereco.MenuManager = Me.RibbonControl1
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(218, 20)
        Me.txtEndereco.TabIndex = 11
        '
        'txtdatafinal
        '
        Me.txtdatafinal.Location = New System.Drawing.Point(122, 211)
        Me.txtdatafinal.Name = "txtdatafinal"
        Me.txtdatafinal.Size = New System.Drawing.Size(100, 21)
        Me.txtdatafinal.TabIndex = 10
        Me.txtdatafinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Location = New System.Drawing.Point(122, 192)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl22.TabIndex = 27
        Me.LabelControl22.Text = "Aniversário Final"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Location = New System.Drawing.Point(6, 191)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl21.TabIndex = 26
        Me.LabelControl21.Text = "Aniversário Inicio"
        '
        'txtdatainicio
        '
        Me.txtdatainicio.Location = New System.Drawing.Point(6, 210)
        Me.txtdatainicio.Name = "txtdatainicio"
        Me.txtdatainicio.Size = New System.Drawing.Size(100, 21)
        Me.txtdatainicio.TabIndex = 9
        Me.txtdatainicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtdiasempedidos
        '
        Me.txtdiasempedidos.Location = New System.Drawing.Point(55, 164)
        Me.txtdiasempedidos.Name = "txtdiasempedidos"
        Me.txtdiasempedidos.Size = New System.Drawing.Size(100, 21)
        Me.txtdiasempedidos.TabIndex = 8
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Location = New System.Drawing.Point(31, 145)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl17.TabIndex = 23
        Me.LabelControl17.Text = "A quantos dias sem Pedidos"
        '
        'txtvalormes
        '
        Me.txtvalormes.Location = New System.Drawing.Point(122, 117)
        Me.txtvalormes.Name = "txtvalormes"
        Me.txtvalormes.Size = New System.Drawing.Size(100, 21)
        Me.txtvalormes.TabIndex = 7
        '
        'txtidade
        '
        Me.txtidade.Location = New System.Drawing.Point(122, 73)
        Me.txtidade.Name = "txtidade"
        Me.txtidade.Size = New System.Drawing.Size(100, 21)
        Me.txtidade.TabIndex = 5
        Me.txtidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblpagina
        '
        Me.lblpagina.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpagina.Location = New System.Drawing.Point(8, 238)
        Me.lblpagina.Name = "lblpagina"
        Me.lblpagina.Size = New System.Drawing.Size(0, 13)
        Me.lblpagina.TabIndex = 19
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(74, 283)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(76, 40)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "Filtro"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(122, 100)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 17
        Me.LabelControl7.Text = "Valor"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(6, 100)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Operador"
        '
        'cbooperador
        '
        Me.cbooperador.Location = New System.Drawing.Point(6, 119)
        Me.cbooperador.MenuManager = Me.RibbonControl1
        Me.cbooperador.Name = "cbooperador"
        Me.cbooperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbooperador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbooperador.Size = New System.Drawing.Size(100, 20)
        Me.cbooperador.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(6, 51)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Operador Idade"
        '
        'cbooperadoridade
        '
        Me.cbooperadoridade.Location = New System.Drawing.Point(6, 74)
        Me.cbooperadoridade.MenuManager = Me.RibbonControl1
        Me.cbooperadoridade.Name = "cbooperadoridade"
        Me.cbooperadoridade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbooperadoridade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbooperadoridade.Size = New System.Drawing.Size(100, 20)
        Me.cbooperadoridade.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(122, 51)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Idade"
        '
        'cbopessoa
        '
        Me.cbopessoa.Location = New System.Drawing.Point(6, 25)
        Me.cbopessoa.MenuManager = Me.RibbonControl1
        Me.cbopessoa.Name = "cbopessoa"
        Me.cbopessoa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbopessoa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbopessoa.Size = New System.Drawing.Size(108, 20)
        Me.cbopessoa.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Pessoa"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(122, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Sexo"
        '
        'cbosexo
        '
        Me.cbosexo.Location = New System.Drawing.Point(122, 25)
        Me.cbosexo.MenuManager = Me.RibbonControl1
        Me.cbosexo.Name = "cbosexo"
        Me.cbosexo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbosexo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbosexo.Size = New System.Drawing.Size(100, 20)
        Me.cbosexo.TabIndex = 3
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.lblRamoAtive)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.ChkCbBRamoAtividade)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.LabelControl1)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cbosetor)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cmbclientessistema)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.chkativosistema)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(227, 155)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'lblRamoAtive
        '
        Me.lblRamoAtive.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamoAtive.Location = New System.Drawing.Point(6, 105)
        Me.lblRamoAtive.Name = "lblRamoAtive"
        Me.lblRamoAtive.Size = New System.Drawing.Size(90, 13)
        Me.lblRamoAtive.TabIndex = 24
        Me.lblRamoAtive.Text = "Ramo Atividade"
        Me.lblRamoAtive.Visible = False
        '
        'ChkCbBRamoAtividade
        '
        Me.ChkCbBRamoAtividade.Location = New System.Drawing.Point(6, 124)
        Me.ChkCbBRamoAtividade.MenuManager = Me.RibbonControl1
        Me.ChkCbBRamoAtividade.Name = "ChkCbBRamoAtividade"
        Me.ChkCbBRamoAtividade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChkCbBRamoAtividade.Size = New System.Drawing.Size(216, 20)
        Me.ChkCbBRamoAtividade.TabIndex = 23
        Me.ChkCbBRamoAtividade.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(6, 54)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Setor de Cadastro"
        Me.LabelControl1.Visible = False
        '
        'cbosetor
        '
        Me.cbosetor.Location = New System.Drawing.Point(5, 73)
        Me.cbosetor.MenuManager = Me.RibbonControl1
        Me.cbosetor.Name = "cbosetor"
        Me.cbosetor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbosetor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbosetor.Size = New System.Drawing.Size(219, 20)
        Me.cbosetor.TabIndex = 4
        Me.cbosetor.Visible = False
        '
        'cmbclientessistema
        '
        Me.cmbclientessistema.Location = New System.Drawing.Point(5, 28)
        Me.cmbclientessistema.MenuManager = Me.RibbonControl1
        Me.cmbclientessistema.Name = "cmbclientessistema"
        Me.cmbclientessistema.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbclientessistema.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbclientessistema.Size = New System.Drawing.Size(219, 20)
        Me.cmbclientessistema.TabIndex = 1
        '
        'chkativosistema
        '
        Me.chkativosistema.Location = New System.Drawing.Point(3, 3)
        Me.chkativosistema.MenuManager = Me.RibbonControl1
        Me.chkativosistema.Name = "chkativosistema"
        Me.chkativosistema.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkativosistema.Properties.Appearance.Options.UseFont = True
        Me.chkativosistema.Properties.Caption = "Clientes Ativos"
        Me.chkativosistema.Size = New System.Drawing.Size(221, 19)
        Me.chkativosistema.TabIndex = 0
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.optliquido)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.optbruto)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(227, 42)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'optliquido
        '
        Me.optliquido.AutoSize = True
        Me.optliquido.Checked = True
        Me.optliquido.Location = New System.Drawing.Point(12, 15)
        Me.optliquido.Name = "optliquido"
        Me.optliquido.Size = New System.Drawing.Size(85, 17)
        Me.optliquido.TabIndex = 21
        Me.optliquido.TabStop = True
        Me.optliquido.Text = "Valor Líquido"
        Me.optliquido.UseVisualStyleBackColor = True
        '
        'optbruto
        '
        Me.optbruto.AutoSize = True
        Me.optbruto.Location = New System.Drawing.Point(120, 15)
        Me.optbruto.Name = "optbruto"
        Me.optbruto.Size = New System.Drawing.Size(78, 17)
        Me.optbruto.TabIndex = 20
        Me.optbruto.Text = "Valor Bruto"
        Me.optbruto.UseVisualStyleBackColor = True
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.optvencimento)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.optcompensacao)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(227, 43)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'optvencimento
        '
        Me.optvencimento.AutoSize = True
        Me.optvencimento.Location = New System.Drawing.Point(116, 12)
        Me.optvencimento.Name = "optvencimento"
        Me.optvencimento.Size = New System.Drawing.Size(80, 17)
        Me.optvencimento.TabIndex = 19
        Me.optvencimento.Text = "Vencimento"
        Me.optvencimento.UseVisualStyleBackColor = True
        '
        'optcompensacao
        '
        Me.optcompensacao.AutoSize = True
        Me.optcompensacao.Checked = True
        Me.optcompensacao.Location = New System.Drawing.Point(12, 12)
        Me.optcompensacao.Name = "optcompensacao"
        Me.optcompensacao.Size = New System.Drawing.Size(92, 17)
        Me.optcompensacao.TabIndex = 18
        Me.optcompensacao.TabStop = True
        Me.optcompensacao.Text = "Compensação"
        Me.optcompensacao.UseVisualStyleBackColor = True
        '
        'NavBarGroupControlContainer6
        '
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(227, 276)
        Me.NavBarGroupControlContainer6.TabIndex = 5
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.txtQuantidadeEtiqueta)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.lblQuantidadeEtiquetas)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.chkImprimiRemetente)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.txtComecarEtiqueta)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.lblComecaEtiqueta)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.cboEtiquetaModelo)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(227, 104)
        Me.NavBarGroupControlContainer5.TabIndex = 6
        '
        'txtQuantidadeEtiqueta
        '
        Me.txtQuantidadeEtiqueta.Location = New System.Drawing.Point(174, 50)
        Me.txtQuantidadeEtiqueta.MenuManager = Me.RibbonControl1
        Me.txtQuantidadeEtiqueta.Name = "txtQuantidadeEtiqueta"
        Me.txtQuantidadeEtiqueta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeEtiqueta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeEtiqueta.Size = New System.Drawing.Size(50, 20)
        Me.txtQuantidadeEtiqueta.TabIndex = 15
        Me.txtQuantidadeEtiqueta.TabStop = False
        Me.txtQuantidadeEtiqueta.Visible = False
        '
        'lblQuantidadeEtiquetas
        '
        Me.lblQuantidadeEtiquetas.AutoSize = True
        Me.lblQuantidadeEtiquetas.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantidadeEtiquetas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeEtiquetas.Location = New System.Drawing.Point(25, 53)
        Me.lblQuantidadeEtiquetas.Name = "lblQuantidadeEtiquetas"
        Me.lblQuantidadeEtiquetas.Size = New System.Drawing.Size(148, 13)
        Me.lblQuantidadeEtiquetas.TabIndex = 16
        Me.lblQuantidadeEtiquetas.Text = "Quantidade de Etiquetas:"
        Me.lblQuantidadeEtiquetas.Visible = False
        '
        'chkImprimiRemetente
        '
        Me.chkImprimiRemetente.EnterMoveNextControl = True
        Me.chkImprimiRemetente.Location = New System.Drawing.Point(2, 29)
        Me.chkImprimiRemetente.MenuManager = Me.RibbonControl1
        Me.chkImprimiRemetente.Name = "chkImprimiRemetente"
        Me.chkImprimiRemetente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimiRemetente.Properties.Appearance.Options.UseFont = True
        Me.chkImprimiRemetente.Properties.Caption = "Imprimir Remetente"
        Me.chkImprimiRemetente.Size = New System.Drawing.Size(222, 19)
        Me.chkImprimiRemetente.TabIndex = 14
        '
        'txtComecarEtiqueta
        '
        Me.txtComecarEtiqueta.EnterMoveNextControl = True
        Me.txtComecarEtiqueta.Location = New System.Drawing.Point(174, 74)
        Me.txtComecarEtiqueta.MenuManager = Me.RibbonControl1
        Me.txtComecarEtiqueta.Name = "txtComecarEtiqueta"
        Me.txtComecarEtiqueta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtComecarEtiqueta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtComecarEtiqueta.Size = New System.Drawing.Size(50, 20)
        Me.txtComecarEtiqueta.TabIndex = 16
        '
        'lblComecaEtiqueta
        '
        Me.lblComecaEtiqueta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblComecaEtiqueta.Location = New System.Drawing.Point(8, 77)
        Me.lblComecaEtiqueta.Name = "lblComecaEtiqueta"
        Me.lblComecaEtiqueta.Size = New System.Drawing.Size(165, 13)
        Me.lblComecaEtiqueta.TabIndex = 1
        Me.lblComecaEtiqueta.Text = "Começar apartir da Etiqueta: "
        '
        'cboEtiquetaModelo
        '
        Me.cboEtiquetaModelo.EnterMoveNextControl = True
        Me.cboEtiquetaModelo.Location = New System.Drawing.Point(3, 3)
        Me.cboEtiquetaModelo.MenuManager = Me.RibbonControl1
        Me.cboEtiquetaModelo.Name = "cboEtiquetaModelo"
        Me.cboEtiquetaModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEtiquetaModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEtiquetaModelo.Size = New System.Drawing.Size(223, 20)
        Me.cboEtiquetaModelo.TabIndex = 13
        '
        'NavBarGroupControlContainer7
        '
        Me.NavBarGroupControlContainer7.Controls.Add(Me.grdControlEmpresas)
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(227, 125)
        Me.NavBarGroupControlContainer7.TabIndex = 7
        '
        'grdControlEmpresas
        '
        Me.grdControlEmpresas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresas.Location = New System.Drawing.Point(0, 0)
        Me.grdControlEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControlEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlEmpresas.Name = "grdControlEmpresas"
        Me.grdControlEmpresas.Size = New System.Drawing.Size(227, 125)
        Me.grdControlEmpresas.TabIndex = 0
        Me.grdControlEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControlEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        Me.grdViewEmpresas.OptionsView.ShowGroupPanel = False
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtro Gw"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 162
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.Visible = False
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Opção de Data"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.GroupClientHeight = 50
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.LargeImage = CType(resources.GetObject("NavBarGroup2.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.Visible = False
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Opção de Valor"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup3.GroupClientHeight = 49
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = CType(resources.GetObject("NavBarGroup3.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup3.Name = "NavBarGroup3"
        Me.NavBarGroup3.Visible = False
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "Etiqueta/Envelope"
        Me.NavBarGroup6.ControlContainer = Me.NavBarGroupControlContainer6
        Me.NavBarGroup6.GroupClientHeight = 283
        Me.NavBarGroup6.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup6.LargeImage = CType(resources.GetObject("NavBarGroup6.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup6.Name = "NavBarGroup6"
        Me.NavBarGroup6.Visible = False
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "Etiquetas"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer5
        Me.NavBarGroup5.GroupClientHeight = 108
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.LargeImage = CType(resources.GetObject("NavBarGroup5.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'nbGroupEmpresas
        '
        Me.nbGroupEmpresas.Caption = "Empresa"
        Me.nbGroupEmpresas.ControlContainer = Me.NavBarGroupControlContainer7
        Me.nbGroupEmpresas.Expanded = True
        Me.nbGroupEmpresas.GroupClientHeight = 129
        Me.nbGroupEmpresas.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbGroupEmpresas.LargeImage = CType(resources.GetObject("nbGroupEmpresas.LargeImage"), System.Drawing.Image)
        Me.nbGroupEmpresas.Name = "nbGroupEmpresas"
        '
        'NavBarSeparatorItem1
        '
        Me.NavBarSeparatorItem1.CanDrag = False
        Me.NavBarSeparatorItem1.Enabled = False
        Me.NavBarSeparatorItem1.Hint = Nothing
        Me.NavBarSeparatorItem1.LargeImageIndex = 0
        Me.NavBarSeparatorItem1.LargeImageSize = New System.Drawing.Size(0, 0)
        Me.NavBarSeparatorItem1.Name = "NavBarSeparatorItem1"
        Me.NavBarSeparatorItem1.SmallImageIndex = 0
        Me.NavBarSeparatorItem1.SmallImageSize = New System.Drawing.Size(0, 0)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(235, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(782, 552)
        Me.XtraTabControl1.TabIndex = 20
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage5, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage6})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage1.Text = "Clientes"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Enabled = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EnabledAutoRepeat = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Enabled = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(776, 524)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.WebBrowser1)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage5.Text = "Mapa"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(776, 524)
        Me.WebBrowser1.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.XtraTabControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage2.Text = "Email Marketing"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage7
        Me.XtraTabControl2.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabControl2.TabIndex = 8
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage7, Me.XtraTabPage8, Me.XtraTabPage9})
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.WebBrowser2)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(770, 496)
        Me.XtraTabPage7.Text = "Novo Modelo"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(770, 496)
        Me.WebBrowser2.TabIndex = 1
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(770, 496)
        Me.XtraTabPage8.Text = "Gerar Campanha"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridControl4)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(770, 496)
        Me.SplitContainerControl1.SplitterPosition = 298
        Me.SplitContainerControl1.TabIndex = 5
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.GridControl4.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.MenuManager = Me.RibbonControl1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(770, 298)
        Me.GridControl4.TabIndex = 6
        Me.GridControl4.UseEmbeddedNavigator = True
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblData)
        Me.GroupControl1.Controls.Add(Me.txtData)
        Me.GroupControl1.Controls.Add(Me.lblAviso)
        Me.GroupControl1.Controls.Add(Me.txtAtaSaldo)
        Me.GroupControl1.Controls.Add(Me.btnComprar)
        Me.GroupControl1.Controls.Add(Me.LabelControl20)
        Me.GroupControl1.Controls.Add(Me.txtNomeRemetente)
        Me.GroupControl1.Controls.Add(Me.lblSalvoEnvio)
        Me.GroupControl1.Controls.Add(Me.txtSaldoEnvio)
        Me.GroupControl1.Controls.Add(Me.RadioGroup1)
        Me.GroupControl1.Controls.Add(Me.txtHorario)
        Me.GroupControl1.Controls.Add(Me.LabelControl19)
        Me.GroupControl1.Controls.Add(Me.txtPrevDataHoraEnvio)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.cmbSemana)
        Me.GroupControl1.Controls.Add(Me.lblDiaSemana)
        Me.GroupControl1.Controls.Add(Me.cmbDiaSemana)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.cmbPeriodo)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtModelo)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.txtId)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(770, 192)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "Configurações da Campanha"
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(627, 23)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(23, 13)
        Me.lblData.TabIndex = 23
        Me.lblData.Text = "Data"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(626, 43)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(71, 21)
        Me.txtData.TabIndex = 22
        '
        'lblAviso
        '
        Me.lblAviso.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAviso.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAviso.Location = New System.Drawing.Point(288, 134)
        Me.lblAviso.Name = "lblAviso"
        Me.lblAviso.Size = New System.Drawing.Size(457, 13)
        Me.lblAviso.TabIndex = 21
        Me.lblAviso.Text = "Atenção:  Cuidado com a quantidade de E-mails enviados, seu provedor podera ser b" & _
    "loqueado."
        '
        'txtAtaSaldo
        '
        Me.txtAtaSaldo.Location = New System.Drawing.Point(601, 86)
        Me.txtAtaSaldo.Name = "txtAtaSaldo"
        Me.txtAtaSaldo.Size = New System.Drawing.Size(81, 23)
        Me.txtAtaSaldo.TabIndex = 20
        Me.txtAtaSaldo.Text = "Atualizar Saldo"
        '
        'btnComprar
        '
        Me.btnComprar.Location = New System.Drawing.Point(688, 85)
        Me.btnComprar.Name = "btnComprar"
        Me.btnComprar.Size = New System.Drawing.Size(81, 23)
        Me.btnComprar.TabIndex = 19
        Me.btnComprar.Text = "Comprar Saldo"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(14, 112)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl20.TabIndex = 18
        Me.LabelControl20.Text = "Nome do Rementente"
        '
        'txtNomeRemetente
        '
        Me.txtNomeRemetente.Location = New System.Drawing.Point(14, 131)
        Me.txtNomeRemetente.MenuManager = Me.RibbonControl1
        Me.txtNomeRemetente.Name = "txtNomeRemetente"
        Me.txtNomeRemetente.Size = New System.Drawing.Size(268, 20)
        Me.txtNomeRemetente.TabIndex = 17
        '
        'lblSalvoEnvio
        '
        Me.lblSalvoEnvio.Location = New System.Drawing.Point(525, 69)
        Me.lblSalvoEnvio.Name = "lblSalvoEnvio"
        Me.lblSalvoEnvio.Size = New System.Drawing.Size(70, 13)
        Me.lblSalvoEnvio.TabIndex = 16
        Me.lblSalvoEnvio.Text = "Saldo de Envio"
        '
        'txtSaldoEnvio
        '
        Me.txtSaldoEnvio.Location = New System.Drawing.Point(525, 88)
        Me.txtSaldoEnvio.MenuManager = Me.RibbonControl1
        Me.txtSaldoEnvio.Name = "txtSaldoEnvio"
        Me.txtSaldoEnvio.Properties.Mask.EditMask = "n0"
        Me.txtSaldoEnvio.Properties.ReadOnly = True
        Me.txtSaldoEnvio.Size = New System.Drawing.Size(70, 20)
        Me.txtSaldoEnvio.TabIndex = 15
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(288, 86)
        Me.RadioGroup1.MenuManager = Me.RibbonControl1
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Provedor Próprio"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Provedor GW")})
        Me.RadioGroup1.Size = New System.Drawing.Size(231, 22)
        Me.RadioGroup1.TabIndex = 14
        '
        'txtHorario
        '
        Me.txtHorario.Location = New System.Drawing.Point(288, 43)
        Me.txtHorario.Mask = "00:00"
        Me.txtHorario.Name = "txtHorario"
        Me.txtHorario.Size = New System.Drawing.Size(96, 21)
        Me.txtHorario.TabIndex = 4
        Me.txtHorario.ValidatingType = GetType(Date)
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(134, 69)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl19.TabIndex = 13
        Me.LabelControl19.Text = "Data do inicio do Envio"
        '
        'txtPrevDataHoraEnvio
        '
        Me.txtPrevDataHoraEnvio.Location = New System.Drawing.Point(134, 88)
        Me.txtPrevDataHoraEnvio.MenuManager = Me.RibbonControl1
        Me.txtPrevDataHoraEnvio.Name = "txtPrevDataHoraEnvio"
        Me.txtPrevDataHoraEnvio.Properties.ReadOnly = True
        Me.txtPrevDataHoraEnvio.Size = New System.Drawing.Size(148, 20)
        Me.txtPrevDataHoraEnvio.TabIndex = 12
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(14, 69)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl18.TabIndex = 11
        Me.LabelControl18.Text = "Semana"
        '
        'cmbSemana
        '
        Me.cmbSemana.Location = New System.Drawing.Point(14, 88)
        Me.cmbSemana.MenuManager = Me.RibbonControl1
        Me.cmbSemana.Name = "cmbSemana"
        Me.cmbSemana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSemana.Properties.Items.AddRange(New Object() {"Primeira Semana", "Segunda Semana", "Terceira Semana", "Útima Semana"})
        Me.cmbSemana.Size = New System.Drawing.Size(114, 20)
        Me.cmbSemana.TabIndex = 7
        '
        'lblDiaSemana
        '
        Me.lblDiaSemana.Location = New System.Drawing.Point(626, 23)
        Me.lblDiaSemana.Name = "lblDiaSemana"
        Me.lblDiaSemana.Size = New System.Drawing.Size(71, 13)
        Me.lblDiaSemana.TabIndex = 9
        Me.lblDiaSemana.Text = "Dia da Semana"
        '
        'cmbDiaSemana
        '
        Me.cmbDiaSemana.Location = New System.Drawing.Point(626, 43)
        Me.cmbDiaSemana.MenuManager = Me.RibbonControl1
        Me.cmbDiaSemana.Name = "cmbDiaSemana"
        Me.cmbDiaSemana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDiaSemana.Properties.Items.AddRange(New Object() {"Domingo", "Segunda", "Terça", "Quarta", "Quinta", "Sexta", "Sábado"})
        Me.cmbDiaSemana.Size = New System.Drawing.Size(143, 20)
        Me.cmbDiaSemana.TabIndex = 6
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(390, 24)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl16.TabIndex = 7
        Me.LabelControl16.Text = "Período"
        '
        'cmbPeriodo
        '
        Me.cmbPeriodo.Location = New System.Drawing.Point(390, 43)
        Me.cmbPeriodo.MenuManager = Me.RibbonControl1
        Me.cmbPeriodo.Name = "cmbPeriodo"
        Me.cmbPeriodo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPeriodo.Properties.Items.AddRange(New Object() {"Única vez", "Diário", "Semanal", "Mensal", "Data"})
        Me.cmbPeriodo.Size = New System.Drawing.Size(230, 20)
        Me.cmbPeriodo.TabIndex = 5
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(288, 24)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl15.TabIndex = 5
        Me.LabelControl15.Text = "Horário"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(68, 24)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl14.TabIndex = 3
        Me.LabelControl14.Text = "Assunto"
        '
        'txtModelo
        '
        Me.txtModelo.Location = New System.Drawing.Point(68, 43)
        Me.txtModelo.MenuManager = Me.RibbonControl1
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Properties.ReadOnly = True
        Me.txtModelo.Size = New System.Drawing.Size(214, 20)
        Me.txtModelo.TabIndex = 2
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(14, 24)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(10, 13)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "Id"
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(14, 43)
        Me.txtId.MenuManager = Me.RibbonControl1
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(48, 20)
        Me.txtId.TabIndex = 0
        '
        'XtraTabPage9
        '
        Me.XtraTabPage9.Controls.Add(Me.GridControl5)
        Me.XtraTabPage9.Name = "XtraTabPage9"
        Me.XtraTabPage9.Size = New System.Drawing.Size(770, 496)
        Me.XtraTabPage9.Text = "Campanhas Geradas"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.RibbonControl1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(770, 496)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage3.Text = "Sms"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage4.Text = "Rede Social"
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.SplitContainer1)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(776, 524)
        Me.XtraTabPage6.Text = "Etiqueta/Envelope"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtqtdestiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbldescricaoetiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtcodigoprodutoetiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkexibirvaloretiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkexibircodigoetiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkexibirdescricaoetiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbosetorcadastroetiqueta)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelControl8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbomodeloetiqueta)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridControl3)
        Me.SplitContainer1.Size = New System.Drawing.Size(776, 524)
        Me.SplitContainer1.SplitterDistance = 129
        Me.SplitContainer1.TabIndex = 0
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Location = New System.Drawing.Point(620, 59)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl13.TabIndex = 16
        Me.LabelControl13.Text = "Qtd"
        '
        'txtqtdestiqueta
        '
        Me.txtqtdestiqueta.Location = New System.Drawing.Point(620, 73)
        Me.txtqtdestiqueta.Name = "txtqtdestiqueta"
        Me.txtqtdestiqueta.Size = New System.Drawing.Size(48, 21)
        Me.txtqtdestiqueta.TabIndex = 15
        Me.txtqtdestiqueta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbldescricaoetiqueta
        '
        Me.lbldescricaoetiqueta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricaoetiqueta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbldescricaoetiqueta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lbldescricaoetiqueta.Location = New System.Drawing.Point(140, 76)
        Me.lbldescricaoetiqueta.Name = "lbldescricaoetiqueta"
        Me.lbldescricaoetiqueta.Size = New System.Drawing.Size(474, 21)
        Me.lbldescricaoetiqueta.TabIndex = 14
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(140, 59)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl11.TabIndex = 13
        Me.LabelControl11.Text = "Código(F5-Procura)"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(14, 59)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl10.TabIndex = 12
        Me.LabelControl10.Text = "Código(F5-Procura)"
        '
        'txtcodigoprodutoetiqueta
        '
        Me.txtcodigoprodutoetiqueta.Location = New System.Drawing.Point(14, 76)
        Me.txtcodigoprodutoetiqueta.Name = "txtcodigoprodutoetiqueta"
        Me.txtcodigoprodutoetiqueta.Size = New System.Drawing.Size(110, 21)
        Me.txtcodigoprodutoetiqueta.TabIndex = 11
        '
        'chkexibirvaloretiqueta
        '
        Me.chkexibirvaloretiqueta.AutoSize = True
        Me.chkexibirvaloretiqueta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkexibirvaloretiqueta.Location = New System.Drawing.Point(579, 36)
        Me.chkexibirvaloretiqueta.Name = "chkexibirvaloretiqueta"
        Me.chkexibirvaloretiqueta.Size = New System.Drawing.Size(89, 17)
        Me.chkexibirvaloretiqueta.TabIndex = 10
        Me.chkexibirvaloretiqueta.Text = "Exibir Valor"
        Me.chkexibirvaloretiqueta.UseVisualStyleBackColor = True
        '
        'chkexibircodigoetiqueta
        '
        Me.chkexibircodigoetiqueta.AutoSize = True
        Me.chkexibircodigoetiqueta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkexibircodigoetiqueta.Location = New System.Drawing.Point(475, 36)
        Me.chkexibircodigoetiqueta.Name = "chkexibircodigoetiqueta"
        Me.chkexibircodigoetiqueta.Size = New System.Drawing.Size(98, 17)
        Me.chkexibircodigoetiqueta.TabIndex = 9
        Me.chkexibircodigoetiqueta.Text = "Exibir Código"
        Me.chkexibircodigoetiqueta.UseVisualStyleBackColor = True
        '
        'chkexibirdescricaoetiqueta
        '
        Me.chkexibirdescricaoetiqueta.AutoSize = True
        Me.chkexibirdescricaoetiqueta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkexibirdescricaoetiqueta.Location = New System.Drawing.Point(354, 36)
        Me.chkexibirdescricaoetiqueta.Name = "chkexibirdescricaoetiqueta"
        Me.chkexibirdescricaoetiqueta.Size = New System.Drawing.Size(115, 17)
        Me.chkexibirdescricaoetiqueta.TabIndex = 8
        Me.chkexibirdescricaoetiqueta.Text = "Exibir Descrição"
        Me.chkexibirdescricaoetiqueta.UseVisualStyleBackColor = True
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(189, 14)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl9.TabIndex = 7
        Me.LabelControl9.Text = "Setor Cadastro"
        '
        'cbosetorcadastroetiqueta
        '
        Me.cbosetorcadastroetiqueta.Location = New System.Drawing.Point(189, 33)
        Me.cbosetorcadastroetiqueta.MenuManager = Me.RibbonControl1
        Me.cbosetorcadastroetiqueta.Name = "cbosetorcadastroetiqueta"
        Me.cbosetorcadastroetiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbosetorcadastroetiqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbosetorcadastroetiqueta.Size = New System.Drawing.Size(159, 20)
        Me.cbosetorcadastroetiqueta.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Location = New System.Drawing.Point(14, 14)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl8.TabIndex = 5
        Me.LabelControl8.Text = "Modelo"
        '
        'cbomodeloetiqueta
        '
        Me.cbomodeloetiqueta.Location = New System.Drawing.Point(14, 33)
        Me.cbomodeloetiqueta.MenuManager = Me.RibbonControl1
        Me.cbomodeloetiqueta.Name = "cbomodeloetiqueta"
        Me.cbomodeloetiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbomodeloetiqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbomodeloetiqueta.Size = New System.Drawing.Size(159, 20)
        Me.cbomodeloetiqueta.TabIndex = 4
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Edit.Enabled = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.EnabledAutoRepeat = False
        Me.GridControl3.EmbeddedNavigator.Buttons.EndEdit.Enabled = False
        Me.GridControl3.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.GridControl3.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.RibbonControl1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(776, 391)
        Me.GridControl3.TabIndex = 2
        Me.GridControl3.UseEmbeddedNavigator = True
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "back.png")
        Me.ImageCollection1.Images.SetKeyName(1, "forward.png")
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.AllowTextClipping = False
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'NavBarGroup8
        '
        Me.NavBarGroup8.Caption = "Empresa"
        Me.NavBarGroup8.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup8.GroupClientHeight = 115
        Me.NavBarGroup8.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup8.LargeImage = CType(resources.GetObject("NavBarGroup8.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup8.Name = "NavBarGroup8"
        '
        'NavBarGroup9
        '
        Me.NavBarGroup9.Caption = "Empresa"
        Me.NavBarGroup9.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup9.GroupClientHeight = 115
        Me.NavBarGroup9.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup9.LargeImage = CType(resources.GetObject("NavBarGroup9.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup9.Name = "NavBarGroup9"
        '
        'frm_mala_direta
        '
        Me.ActiveGlowColor = System.Drawing.Color.Empty
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 692)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.InactiveGlowColor = System.Drawing.Color.Empty
        Me.KeyPreview = True
        Me.Name = "frm_mala_direta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mala Direta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.PerformLayout()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbooperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbooperadoridade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbopessoa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosexo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        CType(Me.ChkCbBRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbclientessistema.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkativosistema.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.PerformLayout()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.PerformLayout()
        CType(Me.txtQuantidadeEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimiRemetente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComecarEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEtiquetaModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer7.ResumeLayout(False)
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage7.ResumeLayout(False)
        Me.XtraTabPage8.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtNomeRemetente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldoEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDataHoraEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSemana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDiaSemana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPeriodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage9.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.cbosetorcadastroetiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbomodeloetiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
