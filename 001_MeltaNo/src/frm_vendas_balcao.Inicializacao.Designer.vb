Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MeltaNo.frm_vendas_balcao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.txtqtd = New System.Windows.Forms.TextBox()
        Me.txtatendente = New DevExpress.XtraEditors.TextEdit()
        Me.lblunitario = New System.Windows.Forms.Label()
        Me.lblunidade = New System.Windows.Forms.Label()
        Me.lblqtd = New System.Windows.Forms.Label()
        Me.lblcodigo = New System.Windows.Forms.Label()
        Me.lblatendente = New System.Windows.Forms.Label()
        Me.lbldescricaoproduto = New System.Windows.Forms.Label()
        Me.txtcartao = New DevExpress.XtraEditors.TextEdit()
        Me.lblcartao = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.GridControl1 = New MeltaNo.DXSample.MyGridControl()
        Me.GridView1 = New MeltaNo.DXSample.MyGridView()
        Me.DigitalBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalBackgroundLayerComponent5 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalBackgroundLayerComponent6 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.DigitalBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnmenos = New DevExpress.XtraEditors.CheckButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lbltotalprodutos = New DevExpress.XtraEditors.LabelControl()
        Me.lblsubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.lbldesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblacrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblservico = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotal = New DevExpress.XtraEditors.LabelControl()
        Me.btnmais = New DevExpress.XtraEditors.CheckButton()
        Me.lblitens = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblqtdpadrao = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckButton17 = New DevExpress.XtraEditors.CheckButton()
        Me.CheckButton16 = New DevExpress.XtraEditors.CheckButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckButton19 = New DevExpress.XtraEditors.CheckButton()
        Me.CheckButton18 = New DevExpress.XtraEditors.CheckButton()
        Me.btnbaixoprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btncimaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btndesconto = New DevExpress.XtraBars.BarButtonItem()
        Me.btncancelaultimo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnnovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnidentificacao = New DevExpress.XtraBars.BarButtonItem()
        Me.lblnumeropedido = New DevExpress.XtraBars.BarStaticItem()
        Me.btnobsmenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnmenufiscal1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnrecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.lblgw = New DevExpress.XtraBars.BarStaticItem()
        Me.lblstatus = New DevExpress.XtraBars.BarStaticItem()
        Me.btnprocuraprodutomenu = New DevExpress.XtraBars.BarButtonItem()
        Me.btngaveta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnvisualizarcupons = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnpendura = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.prbbarra = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblhora = New DevExpress.XtraBars.BarStaticItem()
        Me.btnpizza = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnagrupar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblresumo = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoProdutosComValor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoProdutosSemValor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoOperadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoObs = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblNumeroCaixa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnImprimirResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirResumoMesa = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup23 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup25 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup20 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup22 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup28 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup29 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup30 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup31 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup32 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup33 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup34 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup35 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup36 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup37 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup41 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup38 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup39 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup40 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup42 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup43 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup44 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup45 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup46 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup47 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup48 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup49 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grdControlCategoria = New DevExpress.XtraGrid.GridControl()
        Me.layViewCategoria = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.SubGrupo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.cor = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.layViewProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.Código = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Descrição = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.corproduto = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_4 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.panlogo = New DevExpress.XtraEditors.PanelControl()
        Me.txtstatusSat = New System.Windows.Forms.TextBox()
        Me.grdControlCartao = New DevExpress.XtraGrid.GridControl()
        Me.lytViewCartao = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.cartao = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.LayoutViewField1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn2 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.LayoutViewField2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.fechado = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_5 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.RepositoryItemButtonEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.pctLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrhora = New System.Windows.Forms.Timer(Me.components)
        Me.tmratualizastatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSat = New System.Windows.Forms.Timer(Me.components)
        CType(Me.txtatendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.grdControlCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layViewCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panlogo.SuspendLayout()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = My.Resources.Resources.valor_unitario_texto
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 19)
        Me.Label6.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Image = My.Resources.Resources.unidade_texto
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 19)
        Me.Label5.TabIndex = 66
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Image = My.Resources.Resources.descricao_texto
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(369, 19)
        Me.Label3.TabIndex = 65
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtcodigo
        '
        Me.txtcodigo.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(2, 19)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(82, 40)
        Me.txtcodigo.TabIndex = 2
        Me.txtcodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtqtd
        '
        Me.txtqtd.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Location = New System.Drawing.Point(6, 19)
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Size = New System.Drawing.Size(105, 40)
        Me.txtqtd.TabIndex = 3
        Me.txtqtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtatendente
        '
        Me.txtatendente.EditValue = ""
        Me.txtatendente.Location = New System.Drawing.Point(4, 19)
        Me.txtatendente.Name = "txtatendente"
        Me.txtatendente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtatendente.Properties.Appearance.Options.UseFont = True
        Me.txtatendente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtatendente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtatendente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtatendente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtatendente.Properties.MaxLength = 8
        Me.txtatendente.Size = New System.Drawing.Size(88, 40)
        Me.txtatendente.TabIndex = 1
        '
        'lblunitario
        '
        Me.lblunitario.BackColor = System.Drawing.Color.Transparent
        Me.lblunitario.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunitario.ForeColor = System.Drawing.Color.White
        Me.lblunitario.Location = New System.Drawing.Point(3, 23)
        Me.lblunitario.Name = "lblunitario"
        Me.lblunitario.Size = New System.Drawing.Size(134, 45)
        Me.lblunitario.TabIndex = 64
        Me.lblunitario.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblunidade
        '
        Me.lblunidade.BackColor = System.Drawing.Color.Transparent
        Me.lblunidade.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidade.ForeColor = System.Drawing.Color.White
        Me.lblunidade.Location = New System.Drawing.Point(-2, 22)
        Me.lblunidade.Name = "lblunidade"
        Me.lblunidade.Size = New System.Drawing.Size(78, 59)
        Me.lblunidade.TabIndex = 63
        Me.lblunidade.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblqtd
        '
        Me.lblqtd.AutoSize = True
        Me.lblqtd.BackColor = System.Drawing.Color.Transparent
        Me.lblqtd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblqtd.ForeColor = System.Drawing.Color.White
        Me.lblqtd.Location = New System.Drawing.Point(0, 0)
        Me.lblqtd.Name = "lblqtd"
        Me.lblqtd.Size = New System.Drawing.Size(38, 19)
        Me.lblqtd.TabIndex = 61
        Me.lblqtd.Text = "Qtd"
        '
        'lblcodigo
        '
        Me.lblcodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblcodigo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblcodigo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblcodigo.ForeColor = System.Drawing.Color.White
        Me.lblcodigo.Image = My.Resources.Resources.codigo_texto
        Me.lblcodigo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblcodigo.Location = New System.Drawing.Point(0, 0)
        Me.lblcodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.Size = New System.Drawing.Size(90, 19)
        Me.lblcodigo.TabIndex = 59
        '
        'lblatendente
        '
        Me.lblatendente.BackColor = System.Drawing.Color.Transparent
        Me.lblatendente.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblatendente.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblatendente.ForeColor = System.Drawing.Color.White
        Me.lblatendente.Image = My.Resources.Resources.atedente
        Me.lblatendente.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblatendente.Location = New System.Drawing.Point(0, 0)
        Me.lblatendente.Margin = New System.Windows.Forms.Padding(0)
        Me.lblatendente.Name = "lblatendente"
        Me.lblatendente.Size = New System.Drawing.Size(95, 19)
        Me.lblatendente.TabIndex = 57
        '
        'lbldescricaoproduto
        '
        Me.lbldescricaoproduto.BackColor = System.Drawing.Color.Transparent
        Me.lbldescricaoproduto.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbldescricaoproduto.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricaoproduto.ForeColor = System.Drawing.Color.White
        Me.lbldescricaoproduto.Location = New System.Drawing.Point(0, 23)
        Me.lbldescricaoproduto.Name = "lbldescricaoproduto"
        Me.lbldescricaoproduto.Size = New System.Drawing.Size(369, 47)
        Me.lbldescricaoproduto.TabIndex = 55
        Me.lbldescricaoproduto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtcartao
        '
        Me.txtcartao.EditValue = ""
        Me.txtcartao.Location = New System.Drawing.Point(5, 19)
        Me.txtcartao.Name = "txtcartao"
        Me.txtcartao.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtcartao.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.txtcartao.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.txtcartao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcartao.Properties.Appearance.Options.UseBackColor = True
        Me.txtcartao.Properties.Appearance.Options.UseBorderColor = True
        Me.txtcartao.Properties.Appearance.Options.UseFont = True
        Me.txtcartao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtcartao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtcartao.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.txtcartao.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtcartao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcartao.Properties.AppearanceFocused.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcartao.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcartao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcartao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtcartao.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtcartao.Properties.AppearanceReadOnly.BackColor2 = System.Drawing.Color.Transparent
        Me.txtcartao.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtcartao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtcartao.Properties.LookAndFeel.SkinName = "Sharp Plus"
        Me.txtcartao.Properties.MaxLength = 8
        Me.txtcartao.Size = New System.Drawing.Size(103, 38)
        Me.txtcartao.TabIndex = 0
        '
        'lblcartao
        '
        Me.lblcartao.AutoSize = True
        Me.lblcartao.BackColor = System.Drawing.Color.Transparent
        Me.lblcartao.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblcartao.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblcartao.ForeColor = System.Drawing.Color.White
        Me.lblcartao.Location = New System.Drawing.Point(0, 0)
        Me.lblcartao.Name = "lblcartao"
        Me.lblcartao.Size = New System.Drawing.Size(64, 19)
        Me.lblcartao.TabIndex = 48
        Me.lblcartao.Text = "Cartão"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.GridControl1)
        Me.Panel8.Location = New System.Drawing.Point(2, 76)
        Me.Panel8.MinimumSize = New System.Drawing.Size(0, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(486, 240)
        Me.Panel8.TabIndex = 21
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(484, 238)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        '
        'DigitalBackgroundLayerComponent1
        '
        Me.DigitalBackgroundLayerComponent1.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(361.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent1.Name = "digitalBackgroundLayerComponent1"
        Me.DigitalBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style20
        Me.DigitalBackgroundLayerComponent1.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(26.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent1.ZOrder = 1000
        '
        'DigitalBackgroundLayerComponent5
        '
        Me.DigitalBackgroundLayerComponent5.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(361.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent5.Name = "digitalBackgroundLayerComponent1"
        Me.DigitalBackgroundLayerComponent5.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style22
        Me.DigitalBackgroundLayerComponent5.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(26.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent5.ZOrder = 1000
        '
        'DigitalBackgroundLayerComponent6
        '
        Me.DigitalBackgroundLayerComponent6.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(361.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent6.Name = "digitalBackgroundLayerComponent1"
        Me.DigitalBackgroundLayerComponent6.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style22
        Me.DigitalBackgroundLayerComponent6.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(26.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent6.ZOrder = 1000
        '
        'DigitalBackgroundLayerComponent2
        '
        Me.DigitalBackgroundLayerComponent2.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(361.7375!, 99.9625!)
        Me.DigitalBackgroundLayerComponent2.Name = "digitalBackgroundLayerComponent1"
        Me.DigitalBackgroundLayerComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style22
        Me.DigitalBackgroundLayerComponent2.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(26.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent2.ZOrder = 1000
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.btnmenos)
        Me.Panel9.Controls.Add(Me.SimpleButton12)
        Me.Panel9.Controls.Add(Me.SimpleButton11)
        Me.Panel9.Controls.Add(Me.SimpleButton10)
        Me.Panel9.Controls.Add(Me.SimpleButton9)
        Me.Panel9.Controls.Add(Me.SimpleButton8)
        Me.Panel9.Controls.Add(Me.SimpleButton7)
        Me.Panel9.Controls.Add(Me.SimpleButton6)
        Me.Panel9.Controls.Add(Me.SimpleButton5)
        Me.Panel9.Controls.Add(Me.SimpleButton4)
        Me.Panel9.Controls.Add(Me.SimpleButton3)
        Me.Panel9.Controls.Add(Me.SimpleButton2)
        Me.Panel9.Controls.Add(Me.SimpleButton1)
        Me.Panel9.Controls.Add(Me.lbltotalprodutos)
        Me.Panel9.Controls.Add(Me.lblsubtotal)
        Me.Panel9.Controls.Add(Me.lbldesconto)
        Me.Panel9.Controls.Add(Me.lblacrescimo)
        Me.Panel9.Controls.Add(Me.lblservico)
        Me.Panel9.Controls.Add(Me.lbltotal)
        Me.Panel9.Controls.Add(Me.btnmais)
        Me.Panel9.Controls.Add(Me.lblitens)
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.lblqtdpadrao)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Location = New System.Drawing.Point(2, 320)
        Me.Panel9.MaximumSize = New System.Drawing.Size(486, 235)
        Me.Panel9.MinimumSize = New System.Drawing.Size(297, 235)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(486, 235)
        Me.Panel9.TabIndex = 24
        '
        'btnmenos
        '
        Me.btnmenos.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnmenos.Appearance.Options.UseFont = True
        Me.btnmenos.Image = CType(resources.GetObject("btnmenos.Image"), System.Drawing.Image)
        Me.btnmenos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnmenos.Location = New System.Drawing.Point(151, 7)
        Me.btnmenos.LookAndFeel.SkinName = "Office 2013"
        Me.btnmenos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnmenos.Name = "btnmenos"
        Me.btnmenos.Size = New System.Drawing.Size(42, 34)
        Me.btnmenos.TabIndex = 83
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Image = CType(resources.GetObject("SimpleButton12.Image"), System.Drawing.Image)
        Me.SimpleButton12.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton12.Location = New System.Drawing.Point(125, 191)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton12.TabIndex = 121
        Me.SimpleButton12.Tag = "1"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Location = New System.Drawing.Point(7, 191)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton11.TabIndex = 120
        Me.SimpleButton11.Tag = "1"
        Me.SimpleButton11.Text = ","
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Location = New System.Drawing.Point(66, 192)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton10.TabIndex = 119
        Me.SimpleButton10.Tag = "1"
        Me.SimpleButton10.Text = "0"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Location = New System.Drawing.Point(125, 148)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton9.TabIndex = 118
        Me.SimpleButton9.Tag = "1"
        Me.SimpleButton9.Text = "9"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Location = New System.Drawing.Point(66, 148)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton8.TabIndex = 117
        Me.SimpleButton8.Tag = "1"
        Me.SimpleButton8.Text = "8"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Location = New System.Drawing.Point(7, 148)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton7.TabIndex = 116
        Me.SimpleButton7.Tag = "1"
        Me.SimpleButton7.Text = "7"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Location = New System.Drawing.Point(125, 102)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton6.TabIndex = 115
        Me.SimpleButton6.Tag = "1"
        Me.SimpleButton6.Text = "6"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Location = New System.Drawing.Point(66, 102)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton5.TabIndex = 114
        Me.SimpleButton5.Tag = "1"
        Me.SimpleButton5.Text = "5"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Location = New System.Drawing.Point(7, 102)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton4.TabIndex = 113
        Me.SimpleButton4.Tag = ""
        Me.SimpleButton4.Text = "4"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(125, 56)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton3.TabIndex = 112
        Me.SimpleButton3.Tag = ""
        Me.SimpleButton3.Text = "3"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Location = New System.Drawing.Point(66, 56)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton2.TabIndex = 111
        Me.SimpleButton2.Tag = ""
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
