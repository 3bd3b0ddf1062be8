Partial Class frm_bilheteiro_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_bilheteiro_venda))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblNumeroPedido = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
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
        Me.lblhora = New DevExpress.XtraBars.BarStaticItem()
        Me.lblservidor = New DevExpress.XtraBars.BarStaticItem()
        Me.lblusuarios = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tabvendas = New DevExpress.XtraTab.XtraTabControl()
        Me.tabIngressos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbltotalvenda = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlLancados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLancados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCobranca = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCobranca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlDatas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDatas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlShow = New DevExpress.XtraGrid.GridControl()
        Me.grdViewShow = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layShow = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDatas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCobrancas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lsyLancados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layTotalVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabservicos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.piclogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lbltotalservico = New DevExpress.XtraEditors.LabelControl()
        Me.lblsubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblunitario = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblund = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbldescricao = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdControlServico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewServico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laycodigo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrhora = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabvendas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabvendas.SuspendLayout()
        Me.tabIngressos.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDatas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDatas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCobrancas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lsyLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTotalVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabservicos.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.piclogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.grdControlServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laycodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1, Me.lblNumeroPedido, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.lblhora, Me.lblservidor, Me.lblusuarios})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 19
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1024, 134)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "NOVA " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VENDA(F3)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblNumeroPedido
        '
        Me.lblNumeroPedido.Glyph = CType(resources.GetObject("lblNumeroPedido.Glyph"), System.Drawing.Image)
        Me.lblNumeroPedido.Id = 3
        Me.lblNumeroPedido.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroPedido.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNumeroPedido.LargeGlyph = CType(resources.GetObject("lblNumeroPedido.LargeGlyph"), System.Drawing.Image)
        Me.lblNumeroPedido.Name = "lblNumeroPedido"
        Me.lblNumeroPedido.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "RECEBER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.LargeGlyph = My.Resources.Resources._32x32
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "ULTÍMO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ITEM(-)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 5
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "GAVETA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.BarButtonItem4.Id = 6
        Me.BarButtonItem4.LargeGlyph = My.Resources.Resources.gaveta32x32
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "CALCULADORA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(+)"
        Me.BarButtonItem5.Id = 7
        Me.BarButtonItem5.LargeGlyph = My.Resources.Resources.a_calculator_256
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "VISUALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CUPONS"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 8
        Me.BarButtonItem6.LargeGlyph = CType(resources.GetObject("BarButtonItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "TROCO EXTRA"
        Me.BarButtonItem7.Id = 9
        Me.BarButtonItem7.LargeGlyph = My.Resources.Resources.a_withdrawals_256
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "FECHAMENTO DE CAIXA(CTRL + F)"
        Me.BarButtonItem8.Glyph = CType(resources.GetObject("BarButtonItem8.Glyph"), System.Drawing.Image)
        Me.BarButtonItem8.Id = 10
        Me.BarButtonItem8.LargeGlyph = CType(resources.GetObject("BarButtonItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "PAGAMENTO/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RETIRADA"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 11
        Me.BarButtonItem9.LargeGlyph = CType(resources.GetObject("BarButtonItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "REIMPRIMIR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FECHAMENTO"
        Me.BarButtonItem10.Glyph = CType(resources.GetObject("BarButtonItem10.Glyph"), System.Drawing.Image)
        Me.BarButtonItem10.Id = 12
        Me.BarButtonItem10.LargeGlyph = CType(resources.GetObject("BarButtonItem10.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "FINALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SISTEMA"
        Me.BarButtonItem11.Id = 13
        Me.BarButtonItem11.LargeGlyph = My.Resources.Resources.desliga32x32
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Tef ADM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 14
        Me.BarButtonItem12.LargeGlyph = CType(resources.GetObject("BarButtonItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "VALOR AVULSO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F11)"
        Me.BarButtonItem13.Glyph = CType(resources.GetObject("BarButtonItem13.Glyph"), System.Drawing.Image)
        Me.BarButtonItem13.Id = 15
        Me.BarButtonItem13.LargeGlyph = CType(resources.GetObject("BarButtonItem13.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'lblhora
        '
        Me.lblhora.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblhora.Glyph = CType(resources.GetObject("lblhora.Glyph"), System.Drawing.Image)
        Me.lblhora.Id = 16
        Me.lblhora.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhora.ItemAppearance.Normal.Options.UseFont = True
        Me.lblhora.LargeGlyph = CType(resources.GetObject("lblhora.LargeGlyph"), System.Drawing.Image)
        Me.lblhora.Name = "lblhora"
        Me.lblhora.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblservidor
        '
        Me.lblservidor.Glyph = CType(resources.GetObject("lblservidor.Glyph"), System.Drawing.Image)
        Me.lblservidor.Id = 17
        Me.lblservidor.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblservidor.ItemAppearance.Normal.Options.UseFont = True
        Me.lblservidor.LargeGlyph = CType(resources.GetObject("lblservidor.LargeGlyph"), System.Drawing.Image)
        Me.lblservidor.Name = "lblservidor"
        Me.lblservidor.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblusuarios
        '
        Me.lblusuarios.Glyph = CType(resources.GetObject("lblusuarios.Glyph"), System.Drawing.Image)
        Me.lblusuarios.Id = 18
        Me.lblusuarios.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblusuarios.ItemAppearance.Normal.Options.UseFont = True
        Me.lblusuarios.LargeGlyph = CType(resources.GetObject("lblusuarios.LargeGlyph"), System.Drawing.Image)
        Me.lblusuarios.Name = "lblusuarios"
        Me.lblusuarios.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup10, Me.RibbonPageGroup11})
        Me.RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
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
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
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
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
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
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup12, Me.RibbonPageGroup13})
        Me.RibbonPage2.Image = My.Resources.Resources._32x32
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Tef"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNumeroPedido)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblhora)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblservidor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblusuarios)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 743)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1024, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'tabvendas
        '
        Me.tabvendas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tabvendas.Appearance.Options.UseBackColor = True
        Me.tabvendas.BackgroundImage = My.Resources.Resources.fundo
        Me.tabvendas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabvendas.Location = New System.Drawing.Point(0, 134)
        Me.tabvendas.Name = "tabvendas"
        Me.tabvendas.SelectedTabPage = Me.tabIngressos
        Me.tabvendas.Size = New System.Drawing.Size(1024, 609)
        Me.tabvendas.TabIndex = 5
        Me.tabvendas.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabIngressos, Me.tabservicos})
        '
        'tabIngressos
        '
        Me.tabIngressos.Controls.Add(Me.LayoutControl2)
        Me.tabIngressos.Image = CType(resources.GetObject("tabIngressos.Image"), System.Drawing.Image)
        Me.tabIngressos.Name = "tabIngressos"
        Me.tabIngressos.Size = New System.Drawing.Size(1018, 562)
        Me.tabIngressos.Text = "Ingressos (F4)"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.Panel1)
        Me.LayoutControl2.Controls.Add(Me.grdControlLancados)
        Me.LayoutControl2.Controls.Add(Me.grdControlCobranca)
        Me.LayoutControl2.Controls.Add(Me.grdControlDatas)
        Me.LayoutControl2.Controls.Add(Me.grdControlShow)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(902, 479, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1018, 562)
        Me.LayoutControl2.TabIndex = 6
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbltotalvenda)
        Me.Panel1.Location = New System.Drawing.Point(414, 524)
        Me.Panel1.MaximumSize = New System.Drawing.Size(0, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 36)
        Me.Panel1.TabIndex = 10
        '
        'lbltotalvenda
        '
        Me.lbltotalvenda.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalvenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalvenda.Appearance.Image = My.Resources.Resources.total_valor
        Me.lbltotalvenda.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalvenda.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalvenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotalvenda.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbltotalvenda.Location = New System.Drawing.Point(294, 0)
        Me.lbltotalvenda.Name = "lbltotalvenda"
        Me.lbltotalvenda.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotalvenda.Size = New System.Drawing.Size(308, 36)
        Me.lbltotalvenda.TabIndex = 111
        Me.lbltotalvenda.Text = "0,00"
        '
        'grdControlLancados
        '
        Me.grdControlLancados.Location = New System.Drawing.Point(414, 303)
        Me.grdControlLancados.MainView = Me.grdViewLancados
        Me.grdControlLancados.MenuManager = Me.RibbonControl1
        Me.grdControlLancados.Name = "grdControlLancados"
        Me.grdControlLancados.Size = New System.Drawing.Size(602, 217)
        Me.grdControlLancados.TabIndex = 9
        Me.grdControlLancados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLancados})
        '
        'grdViewLancados
        '
        Me.grdViewLancados.GridControl = Me.grdControlLancados
        Me.grdViewLancados.Name = "grdViewLancados"
        '
        'grdControlCobranca
        '
        Me.grdControlCobranca.Location = New System.Drawing.Point(592, 21)
        Me.grdControlCobranca.MainView = Me.grdViewCobranca
        Me.grdControlCobranca.MenuManager = Me.RibbonControl1
        Me.grdControlCobranca.Name = "grdControlCobranca"
        Me.grdControlCobranca.Size = New System.Drawing.Size(424, 259)
        Me.grdControlCobranca.TabIndex = 7
        Me.grdControlCobranca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCobranca})
        '
        'grdViewCobranca
        '
        Me.grdViewCobranca.GridControl = Me.grdControlCobranca
        Me.grdViewCobranca.Name = "grdViewCobranca"
        '
        'grdControlDatas
        '
        Me.grdControlDatas.Location = New System.Drawing.Point(414, 21)
        Me.grdControlDatas.MainView = Me.grdViewDatas
        Me.grdControlDatas.MenuManager = Me.RibbonControl1
        Me.grdControlDatas.Name = "grdControlDatas"
        Me.grdControlDatas.Size = New System.Drawing.Size(174, 259)
        Me.grdControlDatas.TabIndex = 6
        Me.grdControlDatas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDatas})
        '
        'grdViewDatas
        '
        Me.grdViewDatas.GridControl = Me.grdControlDatas
        Me.grdViewDatas.Name = "grdViewDatas"
        '
        'grdControlShow
        '
        Me.grdControlShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlShow.Location = New System.Drawing.Point(2, 21)
        Me.grdControlShow.MainView = Me.grdViewShow
        Me.grdControlShow.MenuManager = Me.RibbonControl1
        Me.grdControlShow.Name = "grdControlShow"
        Me.grdControlShow.Size = New System.Drawing.Size(408, 539)
        Me.grdControlShow.TabIndex = 6
        Me.grdControlShow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewShow})
        '
        'grdViewShow
        '
        Me.grdViewShow.GridControl = Me.grdControlShow
        Me.grdViewShow.Name = "grdViewShow"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup2.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlGroup2.BackgroundImage = My.Resources.Resources.fundo
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layShow, Me.layDatas, Me.layCobrancas, Me.lsyLancados, Me.layTotalVenda})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1018, 562)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'layShow
        '
        Me.layShow.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.layShow.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layShow.AppearanceItemCaption.Options.UseBackColor = True
        Me.layShow.AppearanceItemCaption.Options.UseFont = True
        Me.layShow.Control = Me.grdControlShow
        Me.layShow.CustomizationFormText = "layShow"
        Me.layShow.Image = CType(resources.GetObject("layShow.Image"), System.Drawing.Image)
        Me.layShow.Location = New System.Drawing.Point(0, 0)
        Me.layShow.Name = "layShow"
        Me.layShow.Size = New System.Drawing.Size(412, 562)
        Me.layShow.Text = "SHOW"
        Me.layShow.TextLocation = DevExpress.Utils.Locations.Top
        Me.layShow.TextSize = New System.Drawing.Size(77, 16)
        '
        'layDatas
        '
        Me.layDatas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layDatas.AppearanceItemCaption.Options.UseFont = True
        Me.layDatas.Control = Me.grdControlDatas
        Me.layDatas.CustomizationFormText = "layDatas"
        Me.layDatas.Image = CType(resources.GetObject("layDatas.Image"), System.Drawing.Image)
        Me.layDatas.Location = New System.Drawing.Point(412, 0)
        Me.layDatas.Name = "layDatas"
        Me.layDatas.Size = New System.Drawing.Size(178, 282)
        Me.layDatas.Text = "DATAS"
        Me.layDatas.TextLocation = DevExpress.Utils.Locations.Top
        Me.layDatas.TextSize = New System.Drawing.Size(77, 16)
        '
        'layCobrancas
        '
        Me.layCobrancas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layCobrancas.AppearanceItemCaption.Options.UseFont = True
        Me.layCobrancas.Control = Me.grdControlCobranca
        Me.layCobrancas.CustomizationFormText = "layCobrancas"
        Me.layCobrancas.Image = CType(resources.GetObject("layCobrancas.Image"), System.Drawing.Image)
        Me.layCobrancas.Location = New System.Drawing.Point(590, 0)
        Me.layCobrancas.Name = "layCobrancas"
        Me.layCobrancas.Size = New System.Drawing.Size(428, 282)
        Me.layCobrancas.Text = "VALORES"
        Me.layCobrancas.TextLocation = DevExpress.Utils.Locations.Top
        Me.layCobrancas.TextSize = New System.Drawing.Size(77, 16)
        '
        'lsyLancados
        '
        Me.lsyLancados.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsyLancados.AppearanceItemCaption.Options.UseFont = True
        Me.lsyLancados.Control = Me.grdControlLancados
        Me.lsyLancados.CustomizationFormText = "lsyLancados"
        Me.lsyLancados.Image = CType(resources.GetObject("lsyLancados.Image"), System.Drawing.Image)
        Me.lsyLancados.Location = New System.Drawing.Point(412, 282)
        Me.lsyLancados.Name = "lsyLancados"
        Me.lsyLancados.Size = New System.Drawing.Size(606, 240)
        Me.lsyLancados.Text = "VENDIDOS"
        Me.lsyLancados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lsyLancados.TextSize = New System.Drawing.Size(77, 16)
        '
        'layTotalVenda
        '
        Me.layTotalVenda.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.layTotalVenda.AppearanceItemCaption.Options.UseBackColor = True
        Me.layTotalVenda.Control = Me.Panel1
        Me.layTotalVenda.CustomizationFormText = "layTotalVenda"
        Me.layTotalVenda.Location = New System.Drawing.Point(412, 522)
        Me.layTotalVenda.Name = "layTotalVenda"
        Me.layTotalVenda.Size = New System.Drawing.Size(606, 40)
        Me.layTotalVenda.Text = "layTotalVenda"
        Me.layTotalVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.layTotalVenda.TextToControlDistance = 0
        Me.layTotalVenda.TextVisible = False
        '
        'tabservicos
        '
        Me.tabservicos.Controls.Add(Me.LayoutControl1)
        Me.tabservicos.Image = CType(resources.GetObject("tabservicos.Image"), System.Drawing.Image)
        Me.tabservicos.Name = "tabservicos"
        Me.tabservicos.Size = New System.Drawing.Size(1018, 562)
        Me.tabservicos.Text = "Serviços(F5)"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.Panel7)
        Me.LayoutControl1.Controls.Add(Me.Panel6)
        Me.LayoutControl1.Controls.Add(Me.Panel5)
        Me.LayoutControl1.Controls.Add(Me.Panel4)
        Me.LayoutControl1.Controls.Add(Me.Panel3)
        Me.LayoutControl1.Controls.Add(Me.Panel2)
        Me.LayoutControl1.Controls.Add(Me.grdControlServico)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(815, 509, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1018, 562)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Panel7
        '
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.piclogo)
        Me.Panel7.Controls.Add(Me.lbltotalservico)
        Me.Panel7.Controls.Add(Me.lblsubtotal)
        Me.Panel7.Location = New System.Drawing.Point(698, 86)
        Me.Panel7.MaximumSize = New System.Drawing.Size(308, 0)
        Me.Panel7.MinimumSize = New System.Drawing.Size(308, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(308, 464)
        Me.Panel7.TabIndex = 19
        '
        'piclogo
        '
        Me.piclogo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.piclogo.EditValue = My.Resources.Resources.GW2
        Me.piclogo.Location = New System.Drawing.Point(0, 286)
        Me.piclogo.MenuManager = Me.RibbonControl1
        Me.piclogo.Name = "piclogo"
        Me.piclogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.piclogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.piclogo.Size = New System.Drawing.Size(308, 178)
        Me.piclogo.TabIndex = 119
        '
        'lbltotalservico
        '
        Me.lbltotalservico.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalservico.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalservico.Appearance.Image = My.Resources.Resources.total_valor
        Me.lbltotalservico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalservico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalservico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotalservico.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltotalservico.Location = New System.Drawing.Point(0, 43)
        Me.lbltotalservico.Name = "lbltotalservico"
        Me.lbltotalservico.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotalservico.Size = New System.Drawing.Size(308, 43)
        Me.lbltotalservico.TabIndex = 112
        Me.lbltotalservico.Text = "0,00"
        '
        'lblsubtotal
        '
        Me.lblsubtotal.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsubtotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblsubtotal.Appearance.Image = My.Resources.Resources.subtotal_3
        Me.lblsubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblsubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblsubtotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblsubtotal.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblsubtotal.Location = New System.Drawing.Point(0, 0)
        Me.lblsubtotal.Name = "lblsubtotal"
        Me.lblsubtotal.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblsubtotal.Size = New System.Drawing.Size(308, 43)
        Me.lblsubtotal.TabIndex = 110
        Me.lblsubtotal.Text = "0,00"
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.txtqtd)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Location = New System.Drawing.Point(890, 12)
        Me.Panel6.MaximumSize = New System.Drawing.Size(116, 70)
        Me.Panel6.MinimumSize = New System.Drawing.Size(116, 70)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(116, 70)
        Me.Panel6.TabIndex = 18
        '
        'txtqtd
        '
        Me.txtqtd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtqtd.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Location = New System.Drawing.Point(8, 22)
        Me.txtqtd.MaxLength = 3
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(100, 40)
        Me.txtqtd.TabIndex = 1
        Me.txtqtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Image = My.Resources.Resources.qtd_texto
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 26)
        Me.Label7.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.txtcodigo)
        Me.Panel5.Location = New System.Drawing.Point(12, 12)
        Me.Panel5.MaximumSize = New System.Drawing.Size(120, 70)
        Me.Panel5.MinimumSize = New System.Drawing.Size(120, 70)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(120, 70)
        Me.Panel5.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Image = My.Resources.Resources.codigo_texto
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 26)
        Me.Label6.TabIndex = 9
        '
        'txtcodigo
        '
        Me.txtcodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcodigo.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(11, 18)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(96, 40)
        Me.txtcodigo.TabIndex = 8
        Me.txtcodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.lblunitario)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(742, 12)
        Me.Panel4.MaximumSize = New System.Drawing.Size(144, 70)
        Me.Panel4.MinimumSize = New System.Drawing.Size(144, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(144, 70)
        Me.Panel4.TabIndex = 16
        '
        'lblunitario
        '
        Me.lblunitario.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblunitario.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunitario.ForeColor = System.Drawing.Color.White
        Me.lblunitario.Location = New System.Drawing.Point(0, 33)
        Me.lblunitario.Name = "lblunitario"
        Me.lblunitario.Size = New System.Drawing.Size(144, 37)
        Me.lblunitario.TabIndex = 1
        Me.lblunitario.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Image = My.Resources.Resources.valor_unitario_texto
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 26)
        Me.Label4.TabIndex = 0
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.lblund)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(638, 12)
        Me.Panel3.MaximumSize = New System.Drawing.Size(100, 70)
        Me.Panel3.MinimumSize = New System.Drawing.Size(100, 70)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 70)
        Me.Panel3.TabIndex = 15
        '
        'lblund
        '
        Me.lblund.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblund.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblund.ForeColor = System.Drawing.Color.White
        Me.lblund.Location = New System.Drawing.Point(0, 33)
        Me.lblund.Name = "lblund"
        Me.lblund.Size = New System.Drawing.Size(100, 37)
        Me.lblund.TabIndex = 9
        Me.lblund.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Image = My.Resources.Resources.unidade_texto
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 26)
        Me.Label2.TabIndex = 8
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.lbldescricao)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(136, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(498, 70)
        Me.Panel2.TabIndex = 14
        '
        'lbldescricao
        '
        Me.lbldescricao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbldescricao.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricao.ForeColor = System.Drawing.Color.White
        Me.lbldescricao.Location = New System.Drawing.Point(0, 33)
        Me.lbldescricao.Name = "lbldescricao"
        Me.lbldescricao.Size = New System.Drawing.Size(498, 37)
        Me.lbldescricao.TabIndex = 1
        Me.lbldescricao.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Image = My.Resources.Resources.descricao_texto
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(498, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grdControlServico
        '
        Me.grdControlServico.Location = New System.Drawing.Point(12, 86)
        Me.grdControlServico.MainView = Me.grdViewServico
        Me.grdControlServico.MenuManager = Me.RibbonControl1
        Me.grdControlServico.Name = "grdControlServico"
        Me.grdControlServico.Size = New System.Drawing.Size(682, 464)
        Me.grdControlServico.TabIndex = 9
        Me.grdControlServico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewServico})
        '
        'grdViewServico
        '
        Me.grdViewServico.GridControl = Me.grdControlServico
        Me.grdViewServico.Name = "grdViewServico"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.laycodigo, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1018, 562)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.grdControlServico
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(686, 468)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.Panel2
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(124, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(502, 74)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Panel3
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(626, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(104, 74)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Panel4
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(730, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(148, 74)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'laycodigo
        '
        Me.laycodigo.Control = Me.Panel5
        Me.laycodigo.CustomizationFormText = "Codigo"
        Me.laycodigo.Location = New System.Drawing.Point(0, 0)
        Me.laycodigo.Name = "laycodigo"
        Me.laycodigo.Size = New System.Drawing.Size(124, 74)
        Me.laycodigo.Text = "laycodigo"
        Me.laycodigo.TextSize = New System.Drawing.Size(0, 0)
        Me.laycodigo.TextToControlDistance = 0
        Me.laycodigo.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Panel6
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(878, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(120, 74)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Panel7
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(686, 74)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(312, 468)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'tmrhora
        '
        Me.tmrhora.Enabled = True
        Me.tmrhora.Interval = 1000
        '
        'frm_bilheteiro_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Tile
        Me.BackgroundImageStore = My.Resources.Resources.fundo
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabvendas)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_bilheteiro_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilheteria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabvendas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabvendas.ResumeLayout(False)
        Me.tabIngressos.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdControlLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDatas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDatas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCobrancas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lsyLancados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTotalVenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabservicos.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.piclogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.grdControlServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laycodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
