Partial Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vendas_delivery))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblVersaoBarra = New DevExpress.XtraBars.BarStaticItem()
        Me.lblhora = New DevExpress.XtraBars.BarStaticItem()
        Me.lblnumeropedido = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblnumerocontrole = New DevExpress.XtraBars.BarStaticItem()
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
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblbina = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.lbloperador = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblNumeroCaixa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnSelecionaTabela = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLimparTabela = New DevExpress.XtraBars.BarButtonItem()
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
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup20 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup22 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup23 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup25 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup28 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup29 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup30 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup31 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoSelecionaTabela = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoLimpaTabela = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tmrHora = New System.Windows.Forms.Timer(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTabelaPreco = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaldoPendura = New DevExpress.XtraEditors.LabelControl()
        Me.txtObsProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtqtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblunidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblunitario = New DevExpress.XtraEditors.LabelControl()
        Me.lbldescricaoproduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtcodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.dtpDataAniversao = New DevExpress.XtraEditors.DateEdit()
        Me.lblFidelidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalPedidos = New DevExpress.XtraEditors.LabelControl()
        Me.btnAdicionaTelefone = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTempoMedio = New DevExpress.XtraEditors.LabelControl()
        Me.lblDistancia = New DevExpress.XtraEditors.LabelControl()
        Me.txtemail = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSexo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtddd = New DevExpress.XtraEditors.TextEdit()
        Me.txtbairro = New DevExpress.XtraEditors.TextEdit()
        Me.txtcomplemento = New DevExpress.XtraEditors.TextEdit()
        Me.txtnumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtendereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtcep = New DevExpress.XtraEditors.TextEdit()
        Me.txtobs = New DevExpress.XtraEditors.TextEdit()
        Me.txttaxa = New DevExpress.XtraEditors.TextEdit()
        Me.txtsobrenome = New DevExpress.XtraEditors.TextEdit()
        Me.txtcpf = New DevExpress.XtraEditors.TextEdit()
        Me.txtnome = New DevExpress.XtraEditors.TextEdit()
        Me.txttelefone = New DevExpress.XtraEditors.TextEdit()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lbltotal = New DevExpress.XtraEditors.LabelControl()
        Me.lbltaxa = New DevExpress.XtraEditors.LabelControl()
        Me.lblacrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lbldesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalprodutos = New DevExpress.XtraEditors.LabelControl()
        Me.lblsubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.grdControlVendidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewVendidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtstatussat = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStatusSat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDataAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycSaldoPendura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabelaPreco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObsProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.alcMensagem = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPedidos = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtObsProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataAniversao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataAniversao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSexo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtddd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcomplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtendereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtobs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsobrenome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.grdControlVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstatussat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStatusSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDataAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycSaldoPendura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabelaPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObsProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'RibbonControl1
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblVersaoBarra, Me.lblhora, Me.lblnumeropedido, Me.BarButtonItem1, Me.lblnumerocontrole, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.lblbina, Me.BarButtonItem31, Me.lbloperador, Me.BarButtonItem32, Me.BarButtonItem33, Me.lblEmpresa, Me.lblNumeroCaixa, Me.btnSelecionaTabela, Me.btnLimparTabela})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 63
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1024, 134)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        'lblVersaoBarra
        Me.lblVersaoBarra.Caption = "Cydarel"
        Me.lblVersaoBarra.Glyph = CType(resources.GetObject("lblVersaoBarra.Glyph"), System.Drawing.Image)
        Me.lblVersaoBarra.Id = 1
        Me.lblVersaoBarra.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersaoBarra.ItemAppearance.Normal.Options.UseFont = True
        Me.lblVersaoBarra.LargeGlyph = CType(resources.GetObject("lblVersaoBarra.LargeGlyph"), System.Drawing.Image)
        Me.lblVersaoBarra.Name = "lblVersaoBarra"
        Me.lblVersaoBarra.TextAlignment = System.Drawing.StringAlignment.Near
        'lblhora
        Me.lblhora.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblhora.Glyph = CType(resources.GetObject("lblhora.Glyph"), System.Drawing.Image)
        Me.lblhora.Id = 2
        Me.lblhora.LargeGlyph = CType(resources.GetObject("lblhora.LargeGlyph"), System.Drawing.Image)
        Me.lblhora.Name = "lblhora"
        Me.lblhora.TextAlignment = System.Drawing.StringAlignment.Near
        'lblnumeropedido
        Me.lblnumeropedido.Glyph = CType(resources.GetObject("lblnumeropedido.Glyph"), System.Drawing.Image)
        Me.lblnumeropedido.Id = 3
        Me.lblnumeropedido.LargeGlyph = CType(resources.GetObject("lblnumeropedido.LargeGlyph"), System.Drawing.Image)
        Me.lblnumeropedido.Name = "lblnumeropedido"
        Me.lblnumeropedido.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblnumeropedido.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "NOVO PEDIDO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 4
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'lblnumerocontrole
        Me.lblnumerocontrole.Glyph = CType(resources.GetObject("lblnumerocontrole.Glyph"), System.Drawing.Image)
        Me.lblnumerocontrole.Id = 5
        Me.lblnumerocontrole.LargeGlyph = CType(resources.GetObject("lblnumerocontrole.LargeGlyph"), System.Drawing.Image)
        Me.lblnumerocontrole.Name = "lblnumerocontrole"
        Me.lblnumerocontrole.TextAlignment = System.Drawing.StringAlignment.Near
        'BarButtonItem2
        Me.BarButtonItem2.Caption = "FINALIZA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PEDIDO(F5)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 6
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        'BarButtonItem3
        Me.BarButtonItem3.Caption = "EXPEDIÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        'BarButtonItem4
        Me.BarButtonItem4.Caption = "DESCONTO/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACRÉSCIMO(F4)"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 8
        Me.BarButtonItem4.LargeGlyph = My.Resources.Resources.desconto32x32
        Me.BarButtonItem4.Name = "BarButtonItem4"
        'BarButtonItem5
        Me.BarButtonItem5.Caption = "CANCELAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ULTIMO(-)"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 9
        Me.BarButtonItem5.LargeGlyph = CType(resources.GetObject("BarButtonItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        'BarButtonItem6
        Me.BarButtonItem6.Caption = "PEDIDOS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 10
        Me.BarButtonItem6.LargeGlyph = CType(resources.GetObject("BarButtonItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        'BarButtonItem7
        Me.BarButtonItem7.Caption = "MENU " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.BarButtonItem7.Glyph = CType(resources.GetObject("BarButtonItem7.Glyph"), System.Drawing.Image)
        Me.BarButtonItem7.Id = 11
        Me.BarButtonItem7.LargeGlyph = CType(resources.GetObject("BarButtonItem7.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        'BarButtonItem8
        Me.BarButtonItem8.Caption = "CONSULTA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRODUTOS"
        Me.BarButtonItem8.Glyph = CType(resources.GetObject("BarButtonItem8.Glyph"), System.Drawing.Image)
        Me.BarButtonItem8.Id = 12
        Me.BarButtonItem8.LargeGlyph = CType(resources.GetObject("BarButtonItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        'BarButtonItem9
        Me.BarButtonItem9.Caption = "OBSERVAÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(*)"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 13
        Me.BarButtonItem9.LargeGlyph = CType(resources.GetObject("BarButtonItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        'BarButtonItem10
        Me.BarButtonItem10.Caption = "RECEBER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.BarButtonItem10.Id = 14
        Me.BarButtonItem10.LargeGlyph = My.Resources.Resources._32x32
        Me.BarButtonItem10.Name = "BarButtonItem10"
        'BarButtonItem11
        Me.BarButtonItem11.Caption = "NOVO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + N)"
        Me.BarButtonItem11.Glyph = CType(resources.GetObject("BarButtonItem11.Glyph"), System.Drawing.Image)
        Me.BarButtonItem11.Id = 15
        Me.BarButtonItem11.LargeGlyph = CType(resources.GetObject("BarButtonItem11.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        ToolTipTitleItem3.Text = "Novo Cliente"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Cadastra um novo cliente com o mesmo telefone"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        Me.BarButtonItem11.SuperTip = SuperToolTip1
        'BarButtonItem12
        Me.BarButtonItem12.Caption = "PENDURA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + P)"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 16
        Me.BarButtonItem12.LargeGlyph = CType(resources.GetObject("BarButtonItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        'BarButtonItem13
        Me.BarButtonItem13.Caption = "PIZZA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(/)"
        Me.BarButtonItem13.Glyph = CType(resources.GetObject("BarButtonItem13.Glyph"), System.Drawing.Image)
        Me.BarButtonItem13.Id = 17
        Me.BarButtonItem13.LargeGlyph = CType(resources.GetObject("BarButtonItem13.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        'BarButtonItem14
        Me.BarButtonItem14.Caption = "CANCELAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ULT.CUPOM"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 18
        Me.BarButtonItem14.LargeGlyph = CType(resources.GetObject("BarButtonItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        'BarButtonItem15
        Me.BarButtonItem15.Caption = "VISUALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CUPOM"
        Me.BarButtonItem15.Glyph = CType(resources.GetObject("BarButtonItem15.Glyph"), System.Drawing.Image)
        Me.BarButtonItem15.Id = 19
        Me.BarButtonItem15.LargeGlyph = CType(resources.GetObject("BarButtonItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        'BarButtonItem16
        Me.BarButtonItem16.Caption = "MENU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.BarButtonItem16.Glyph = CType(resources.GetObject("BarButtonItem16.Glyph"), System.Drawing.Image)
        Me.BarButtonItem16.Id = 20
        Me.BarButtonItem16.LargeGlyph = CType(resources.GetObject("BarButtonItem16.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        'BarButtonItem17
        Me.BarButtonItem17.Caption = "TROCO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXTRA"
        Me.BarButtonItem17.Id = 21
        Me.BarButtonItem17.LargeGlyph = My.Resources.Resources.a_withdrawals_256
        Me.BarButtonItem17.Name = "BarButtonItem17"
        'BarButtonItem18
        Me.BarButtonItem18.Caption = "ZERA Nº" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CONTROLE"
        Me.BarButtonItem18.Glyph = CType(resources.GetObject("BarButtonItem18.Glyph"), System.Drawing.Image)
        Me.BarButtonItem18.Id = 23
        Me.BarButtonItem18.LargeGlyph = CType(resources.GetObject("BarButtonItem18.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem18.Name = "BarButtonItem18"
        'BarButtonItem19
        Me.BarButtonItem19.Caption = "FECHAMENTO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CAIXA (Ctrl + F)"
        Me.BarButtonItem19.Glyph = CType(resources.GetObject("BarButtonItem19.Glyph"), System.Drawing.Image)
        Me.BarButtonItem19.Id = 24
        Me.BarButtonItem19.LargeGlyph = CType(resources.GetObject("BarButtonItem19.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        'BarButtonItem20
        Me.BarButtonItem20.Caption = "PAGAMENTO / " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RETIRADA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BarButtonItem20.Glyph = CType(resources.GetObject("BarButtonItem20.Glyph"), System.Drawing.Image)
        Me.BarButtonItem20.Id = 25
        Me.BarButtonItem20.LargeGlyph = CType(resources.GetObject("BarButtonItem20.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        'BarButtonItem21
        Me.BarButtonItem21.Caption = "REPIQUE"
        Me.BarButtonItem21.Glyph = CType(resources.GetObject("BarButtonItem21.Glyph"), System.Drawing.Image)
        Me.BarButtonItem21.Id = 26
        Me.BarButtonItem21.LargeGlyph = CType(resources.GetObject("BarButtonItem21.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        'BarButtonItem22
        Me.BarButtonItem22.Caption = "REIMPRIMIR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FECHAMENTO"
        Me.BarButtonItem22.Glyph = CType(resources.GetObject("BarButtonItem22.Glyph"), System.Drawing.Image)
        Me.BarButtonItem22.Id = 27
        Me.BarButtonItem22.LargeGlyph = CType(resources.GetObject("BarButtonItem22.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        'BarButtonItem23
        Me.BarButtonItem23.Caption = "CALCULADORA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(+)"
        Me.BarButtonItem23.Id = 28
        Me.BarButtonItem23.LargeGlyph = My.Resources.Resources.creditcard
        Me.BarButtonItem23.Name = "BarButtonItem23"
        'BarButtonItem24
        Me.BarButtonItem24.Caption = "COMISSÕES"
        Me.BarButtonItem24.Glyph = CType(resources.GetObject("BarButtonItem24.Glyph"), System.Drawing.Image)
        Me.BarButtonItem24.Id = 29
        Me.BarButtonItem24.LargeGlyph = CType(resources.GetObject("BarButtonItem24.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        'BarButtonItem25
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 30
        Me.BarButtonItem25.Name = "BarButtonItem25"
        'BarButtonItem26
        Me.BarButtonItem26.Caption = "SAIR"
        Me.BarButtonItem26.Id = 35
        Me.BarButtonItem26.LargeGlyph = My.Resources.Resources.desliga32x32
        Me.BarButtonItem26.Name = "BarButtonItem26"
        'BarButtonItem27
        Me.BarButtonItem27.Caption = "FINALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SISTEMA"
        Me.BarButtonItem27.Id = 41
        Me.BarButtonItem27.LargeGlyph = My.Resources.Resources.desliga32x32
        Me.BarButtonItem27.Name = "BarButtonItem27"
        'BarButtonItem28
        Me.BarButtonItem28.Caption = "MENU FISCAL"
        Me.BarButtonItem28.Glyph = CType(resources.GetObject("BarButtonItem28.Glyph"), System.Drawing.Image)
        Me.BarButtonItem28.Id = 42
        Me.BarButtonItem28.LargeGlyph = CType(resources.GetObject("BarButtonItem28.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem28.Name = "BarButtonItem28"
        'BarButtonItem29
        Me.BarButtonItem29.Caption = "PROCURA DE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CLIENTES(Ctrl+C)"
        Me.BarButtonItem29.Glyph = CType(resources.GetObject("BarButtonItem29.Glyph"), System.Drawing.Image)
        Me.BarButtonItem29.Id = 43
        Me.BarButtonItem29.LargeGlyph = CType(resources.GetObject("BarButtonItem29.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        'BarButtonItem30
        Me.BarButtonItem30.Caption = "MÓDULOS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+M)"
        Me.BarButtonItem30.Glyph = CType(resources.GetObject("BarButtonItem30.Glyph"), System.Drawing.Image)
        Me.BarButtonItem30.Id = 44
        Me.BarButtonItem30.LargeGlyph = CType(resources.GetObject("BarButtonItem30.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem30.Name = "BarButtonItem30"
        'lblbina
        Me.lblbina.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblbina.Glyph = My.Resources.Resources.conference
        Me.lblbina.Id = 46
        Me.lblbina.LargeGlyph = CType(resources.GetObject("lblbina.LargeGlyph"), System.Drawing.Image)
        Me.lblbina.Name = "lblbina"
        Me.lblbina.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblbina.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        'BarButtonItem31
        Me.BarButtonItem31.Caption = "HISTÓRICO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BINA (Ctrl +H)"
        Me.BarButtonItem31.Id = 47
        Me.BarButtonItem31.LargeGlyph = My.Resources.Resources.conference1
        Me.BarButtonItem31.Name = "BarButtonItem31"
        'lbloperador
        Me.lbloperador.Glyph = CType(resources.GetObject("lbloperador.Glyph"), System.Drawing.Image)
        Me.lbloperador.Id = 48
        Me.lbloperador.LargeGlyph = CType(resources.GetObject("lbloperador.LargeGlyph"), System.Drawing.Image)
        Me.lbloperador.Name = "lbloperador"
        Me.lbloperador.TextAlignment = System.Drawing.StringAlignment.Near
        'BarButtonItem32
        Me.BarButtonItem32.Caption = "REPETIR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PEDIDO(F11)"
        Me.BarButtonItem32.Glyph = CType(resources.GetObject("BarButtonItem32.Glyph"), System.Drawing.Image)
        Me.BarButtonItem32.Id = 49
        Me.BarButtonItem32.LargeGlyph = CType(resources.GetObject("BarButtonItem32.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem32.Name = "BarButtonItem32"
        'BarButtonItem33
        Me.BarButtonItem33.Caption = "GAVETA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.BarButtonItem33.Id = 50
        Me.BarButtonItem33.LargeGlyph = My.Resources.Resources.gaveta32x32
        Me.BarButtonItem33.Name = "BarButtonItem33"
        'lblEmpresa
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 59
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        'lblNumeroCaixa
        Me.lblNumeroCaixa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblNumeroCaixa.Glyph = CType(resources.GetObject("lblNumeroCaixa.Glyph"), System.Drawing.Image)
        Me.lblNumeroCaixa.Id = 60
        Me.lblNumeroCaixa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCaixa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNumeroCaixa.LargeGlyph = CType(resources.GetObject("lblNumeroCaixa.LargeGlyph"), System.Drawing.Image)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
        Me.lblNumeroCaixa.TextAlignment = System.Drawing.StringAlignment.Near
        'btnSelecionaTabela
        Me.btnSelecionaTabela.Caption = "SELECIONAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TABELA(CTRL+T)"
        Me.btnSelecionaTabela.Glyph = CType(resources.GetObject("btnSelecionaTabela.Glyph"), System.Drawing.Image)
        Me.btnSelecionaTabela.Id = 61
        Me.btnSelecionaTabela.LargeGlyph = CType(resources.GetObject("btnSelecionaTabela.LargeGlyph"), System.Drawing.Image)
        Me.btnSelecionaTabela.Name = "btnSelecionaTabela"
        'btnLimparTabela
        Me.btnLimparTabela.Caption = "LIMPAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TABELA(CTRL+Z)"
        Me.btnLimparTabela.Glyph = CType(resources.GetObject("btnLimparTabela.Glyph"), System.Drawing.Image)
        Me.btnLimparTabela.Id = 62
        Me.btnLimparTabela.LargeGlyph = CType(resources.GetObject("btnLimparTabela.LargeGlyph"), System.Drawing.Image)
        Me.btnLimparTabela.Name = "btnLimparTabela"
        'RibbonPage1
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup12, Me.RibbonPageGroup13})
        Me.RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        'RibbonPageGroup1
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        'RibbonPageGroup2
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        'RibbonPageGroup3
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        'RibbonPageGroup4
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        'RibbonPageGroup5
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        'RibbonPageGroup6
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        'RibbonPageGroup7
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        'RibbonPageGroup8
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        'RibbonPageGroup9
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        'RibbonPageGroup10
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        'RibbonPageGroup11
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        'RibbonPageGroup12
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        'RibbonPageGroup13
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        'RibbonPage2
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup14, Me.RibbonPageGroup15, Me.RibbonPageGroup16, Me.RibbonPageGroup17, Me.RibbonPageGroup18, Me.RibbonPageGroup19, Me.RibbonPageGroup20, Me.RibbonPageGroup21, Me.RibbonPageGroup22, Me.RibbonPageGroup23, Me.RibbonPageGroup24, Me.RibbonPageGroup25})
        Me.RibbonPage2.Image = CType(resources.GetObject("RibbonPage2.Image"), System.Drawing.Image)
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Caixa"
        'RibbonPageGroup14
        Me.RibbonPageGroup14.AllowTextClipping = False
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        'RibbonPageGroup15
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        'RibbonPageGroup16
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.ShowCaptionButton = False
        'RibbonPageGroup17
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.ShowCaptionButton = False
        'RibbonPageGroup18
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.ShowCaptionButton = False
        'RibbonPageGroup19
        Me.RibbonPageGroup19.AllowTextClipping = False
        Me.RibbonPageGroup19.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup19.Name = "RibbonPageGroup19"
        Me.RibbonPageGroup19.ShowCaptionButton = False
        'RibbonPageGroup20
        Me.RibbonPageGroup20.AllowTextClipping = False
        Me.RibbonPageGroup20.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup20.Name = "RibbonPageGroup20"
        Me.RibbonPageGroup20.ShowCaptionButton = False
        'RibbonPageGroup21
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.ShowCaptionButton = False
        'RibbonPageGroup22
        Me.RibbonPageGroup22.AllowTextClipping = False
        Me.RibbonPageGroup22.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonPageGroup22.Name = "RibbonPageGroup22"
        Me.RibbonPageGroup22.ShowCaptionButton = False
        'RibbonPageGroup23
        Me.RibbonPageGroup23.AllowTextClipping = False
        Me.RibbonPageGroup23.ItemLinks.Add(Me.BarButtonItem23)
        Me.RibbonPageGroup23.Name = "RibbonPageGroup23"
        Me.RibbonPageGroup23.ShowCaptionButton = False
        'RibbonPageGroup24
        Me.RibbonPageGroup24.AllowTextClipping = False
        Me.RibbonPageGroup24.ItemLinks.Add(Me.BarButtonItem24)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.ShowCaptionButton = False
        'RibbonPageGroup25
        Me.RibbonPageGroup25.AllowTextClipping = False
        Me.RibbonPageGroup25.ItemLinks.Add(Me.BarButtonItem27)
        Me.RibbonPageGroup25.Name = "RibbonPageGroup25"
        Me.RibbonPageGroup25.ShowCaptionButton = False
        'RibbonPage3
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup26, Me.RibbonPageGroup27, Me.RibbonPageGroup28, Me.RibbonPageGroup29, Me.RibbonPageGroup30, Me.RibbonPageGroup31, Me.grupoSelecionaTabela, Me.grupoLimpaTabela})
        Me.RibbonPage3.Image = CType(resources.GetObject("RibbonPage3.Image"), System.Drawing.Image)
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Funções"
        'RibbonPageGroup26
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.BarButtonItem28)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.ShowCaptionButton = False
        'RibbonPageGroup27
        Me.RibbonPageGroup27.AllowTextClipping = False
        Me.RibbonPageGroup27.ItemLinks.Add(Me.BarButtonItem29)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.ShowCaptionButton = False
        'RibbonPageGroup28
        Me.RibbonPageGroup28.AllowTextClipping = False
        Me.RibbonPageGroup28.ItemLinks.Add(Me.BarButtonItem30)
        Me.RibbonPageGroup28.Name = "RibbonPageGroup28"
        Me.RibbonPageGroup28.ShowCaptionButton = False
        'RibbonPageGroup29
        Me.RibbonPageGroup29.AllowTextClipping = False
        Me.RibbonPageGroup29.ItemLinks.Add(Me.BarButtonItem31)
        Me.RibbonPageGroup29.Name = "RibbonPageGroup29"
        Me.RibbonPageGroup29.ShowCaptionButton = False
        'RibbonPageGroup30
        Me.RibbonPageGroup30.AllowTextClipping = False
        Me.RibbonPageGroup30.ItemLinks.Add(Me.BarButtonItem32)
        Me.RibbonPageGroup30.Name = "RibbonPageGroup30"
        Me.RibbonPageGroup30.ShowCaptionButton = False
        'RibbonPageGroup31
        Me.RibbonPageGroup31.AllowTextClipping = False
        Me.RibbonPageGroup31.ItemLinks.Add(Me.BarButtonItem33)
        Me.RibbonPageGroup31.Name = "RibbonPageGroup31"
        Me.RibbonPageGroup31.ShowCaptionButton = False
        'grupoSelecionaTabela
        Me.grupoSelecionaTabela.AllowTextClipping = False
        Me.grupoSelecionaTabela.ItemLinks.Add(Me.btnSelecionaTabela)
        Me.grupoSelecionaTabela.Name = "grupoSelecionaTabela"
        Me.grupoSelecionaTabela.ShowCaptionButton = False
        Me.grupoSelecionaTabela.Visible = False
        'grupoLimpaTabela
        Me.grupoLimpaTabela.AllowTextClipping = False
        Me.grupoLimpaTabela.ItemLinks.Add(Me.btnLimparTabela)
        Me.grupoLimpaTabela.Name = "grupoLimpaTabela"
        Me.grupoLimpaTabela.ShowCaptionButton = False
        Me.grupoLimpaTabela.Visible = False
        'RibbonStatusBar1
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblVersaoBarra)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblbina)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblhora)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblnumeropedido)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblnumerocontrole)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lbloperador)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNumeroCaixa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1024, 25)
        'DefaultLookAndFeel1
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        'tmrHora
        Me.tmrHora.Enabled = True
        Me.tmrHora.Interval = 1000
        'LayoutControl1
        Me.LayoutControl1.Controls.Add(Me.lblTabelaPreco)
        Me.LayoutControl1.Controls.Add(Me.lblSaldoPendura)
        Me.LayoutControl1.Controls.Add(Me.txtObsProduto)
        Me.LayoutControl1.Controls.Add(Me.txtqtd)
        Me.LayoutControl1.Controls.Add(Me.lblunidade)
        Me.LayoutControl1.Controls.Add(Me.lblunitario)
        Me.LayoutControl1.Controls.Add(Me.lbldescricaoproduto)
        Me.LayoutControl1.Controls.Add(Me.txtcodigo)
        Me.LayoutControl1.Controls.Add(Me.txtCidade)
        Me.LayoutControl1.Controls.Add(Me.dtpDataAniversao)
        Me.LayoutControl1.Controls.Add(Me.lblFidelidade)
        Me.LayoutControl1.Controls.Add(Me.lblTotalPedidos)
        Me.LayoutControl1.Controls.Add(Me.btnAdicionaTelefone)
        Me.LayoutControl1.Controls.Add(Me.lblTempoMedio)
        Me.LayoutControl1.Controls.Add(Me.lblDistancia)
        Me.LayoutControl1.Controls.Add(Me.txtemail)
        Me.LayoutControl1.Controls.Add(Me.cmbSexo)
        Me.LayoutControl1.Controls.Add(Me.txtddd)
        Me.LayoutControl1.Controls.Add(Me.txtbairro)
        Me.LayoutControl1.Controls.Add(Me.txtcomplemento)
        Me.LayoutControl1.Controls.Add(Me.txtnumero)
        Me.LayoutControl1.Controls.Add(Me.txtendereco)
        Me.LayoutControl1.Controls.Add(Me.txtcep)
        Me.LayoutControl1.Controls.Add(Me.txtobs)
        Me.LayoutControl1.Controls.Add(Me.txttaxa)
        Me.LayoutControl1.Controls.Add(Me.txtsobrenome)
        Me.LayoutControl1.Controls.Add(Me.txtcpf)
        Me.LayoutControl1.Controls.Add(Me.txtnome)
        Me.LayoutControl1.Controls.Add(Me.txttelefone)
        Me.LayoutControl1.Controls.Add(Me.Panel5)
        Me.LayoutControl1.Controls.Add(Me.Panel4)
        Me.LayoutControl1.Controls.Add(Me.txtstatussat)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 134)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(896, 143, 557, 486)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 523)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        'lblTabelaPreco
        Me.lblTabelaPreco.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblTabelaPreco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabelaPreco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTabelaPreco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTabelaPreco.Location = New System.Drawing.Point(866, 90)
        Me.lblTabelaPreco.Name = "lblTabelaPreco"
        Me.lblTabelaPreco.Size = New System.Drawing.Size(151, 20)
        Me.lblTabelaPreco.StyleController = Me.LayoutControl1
        Me.lblTabelaPreco.TabIndex = 50
        'lblSaldoPendura
        Me.lblSaldoPendura.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblSaldoPendura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoPendura.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSaldoPendura.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSaldoPendura.Location = New System.Drawing.Point(523, 90)
        Me.lblSaldoPendura.Name = "lblSaldoPendura"
        Me.lblSaldoPendura.Size = New System.Drawing.Size(90, 22)
        Me.lblSaldoPendura.StyleController = Me.LayoutControl1
        Me.lblSaldoPendura.TabIndex = 49
        'txtObsProduto
        Me.txtObsProduto.EnterMoveNextControl = True
        Me.txtObsProduto.Location = New System.Drawing.Point(493, 207)
        Me.txtObsProduto.MenuManager = Me.RibbonControl1
        Me.txtObsProduto.Name = "txtObsProduto"
        Me.txtObsProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsProduto.Properties.Appearance.Options.UseFont = True
        Me.txtObsProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsProduto.Properties.MaxLength = 99
        Me.txtObsProduto.Size = New System.Drawing.Size(266, 20)
        Me.txtObsProduto.StyleController = Me.LayoutControl1
        Me.txtObsProduto.TabIndex = 18
        'txtqtd
        Me.txtqtd.EditValue = ""
        Me.txtqtd.Location = New System.Drawing.Point(929, 207)
        Me.txtqtd.MenuManager = Me.RibbonControl1
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Properties.Appearance.Options.UseFont = True
        Me.txtqtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtqtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtqtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtqtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtqtd.Size = New System.Drawing.Size(90, 22)
        Me.txtqtd.StyleController = Me.LayoutControl1
        Me.txtqtd.TabIndex = 19
        'lblunidade
        Me.lblunidade.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblunidade.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidade.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblunidade.Location = New System.Drawing.Point(865, 207)
        Me.lblunidade.Name = "lblunidade"
        Me.lblunidade.Size = New System.Drawing.Size(60, 20)
        Me.lblunidade.StyleController = Me.LayoutControl1
        Me.lblunidade.TabIndex = 48
        'lblunitario
        Me.lblunitario.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblunitario.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunitario.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblunitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblunitario.Location = New System.Drawing.Point(763, 207)
        Me.lblunitario.Name = "lblunitario"
        Me.lblunitario.Size = New System.Drawing.Size(98, 20)
        Me.lblunitario.StyleController = Me.LayoutControl1
        Me.lblunitario.TabIndex = 47
        'lbldescricaoproduto
        Me.lbldescricaoproduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lbldescricaoproduto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricaoproduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbldescricaoproduto.Location = New System.Drawing.Point(99, 207)
        Me.lbldescricaoproduto.Name = "lbldescricaoproduto"
        Me.lbldescricaoproduto.Size = New System.Drawing.Size(390, 20)
        Me.lbldescricaoproduto.StyleController = Me.LayoutControl1
        Me.lbldescricaoproduto.TabIndex = 46
        'txtcodigo
        Me.txtcodigo.EditValue = ""
        Me.txtcodigo.Location = New System.Drawing.Point(5, 207)
        Me.txtcodigo.MenuManager = Me.RibbonControl1
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Properties.Appearance.Options.UseFont = True
        Me.txtcodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcodigo.Size = New System.Drawing.Size(90, 22)
        Me.txtcodigo.StyleController = Me.LayoutControl1
        Me.txtcodigo.TabIndex = 17
        'txtCidade
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(705, 132)
        Me.txtCidade.MenuManager = Me.RibbonControl1
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.Properties.Appearance.Options.UseFont = True
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.MaxLength = 99
        Me.txtCidade.Size = New System.Drawing.Size(312, 20)
        Me.txtCidade.StyleController = Me.LayoutControl1
        Me.txtCidade.TabIndex = 16
        'dtpDataAniversao
        Me.dtpDataAniversao.EditValue = Nothing
        Me.dtpDataAniversao.EnterMoveNextControl = True
        Me.dtpDataAniversao.Location = New System.Drawing.Point(211, 90)
        Me.dtpDataAniversao.MenuManager = Me.RibbonControl1
        Me.dtpDataAniversao.Name = "dtpDataAniversao"
        Me.dtpDataAniversao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataAniversao.Properties.Appearance.Options.UseFont = True
        Me.dtpDataAniversao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataAniversao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataAniversao.Size = New System.Drawing.Size(110, 22)
        Me.dtpDataAniversao.StyleController = Me.LayoutControl1
        Me.dtpDataAniversao.TabIndex = 10
        'lblFidelidade
        Me.lblFidelidade.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFidelidade.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFidelidade.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFidelidade.Location = New System.Drawing.Point(711, 90)
        Me.lblFidelidade.Name = "lblFidelidade"
        Me.lblFidelidade.Size = New System.Drawing.Size(151, 22)
        Me.lblFidelidade.StyleController = Me.LayoutControl1
        Me.lblFidelidade.TabIndex = 43
        'lblTotalPedidos
        Me.lblTotalPedidos.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTotalPedidos.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPedidos.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotalPedidos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalPedidos.Location = New System.Drawing.Point(617, 90)
        Me.lblTotalPedidos.Name = "lblTotalPedidos"
        Me.lblTotalPedidos.Size = New System.Drawing.Size(90, 22)
        Me.lblTotalPedidos.StyleController = Me.LayoutControl1
        Me.lblTotalPedidos.TabIndex = 42
        'btnAdicionaTelefone
        Me.btnAdicionaTelefone.Enabled = False
        Me.btnAdicionaTelefone.Image = CType(resources.GetObject("btnAdicionaTelefone.Image"), System.Drawing.Image)
        Me.btnAdicionaTelefone.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionaTelefone.Location = New System.Drawing.Point(170, 32)
        Me.btnAdicionaTelefone.Name = "btnAdicionaTelefone"
        Me.btnAdicionaTelefone.Size = New System.Drawing.Size(40, 38)
        Me.btnAdicionaTelefone.StyleController = Me.LayoutControl1
        SuperToolTip2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem1.Text = "Telefone"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Adiciona telefone a um cadastro já existente."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.btnAdicionaTelefone.SuperTip = SuperToolTip2
        Me.btnAdicionaTelefone.TabIndex = 41
        Me.btnAdicionaTelefone.Text = "SimpleButton1"
        'lblTempoMedio
        Me.lblTempoMedio.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTempoMedio.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoMedio.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTempoMedio.Location = New System.Drawing.Point(419, 90)
        Me.lblTempoMedio.Name = "lblTempoMedio"
        Me.lblTempoMedio.Size = New System.Drawing.Size(100, 22)
        Me.lblTempoMedio.StyleController = Me.LayoutControl1
        Me.lblTempoMedio.TabIndex = 40
        'lblDistancia
        Me.lblDistancia.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDistancia.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistancia.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDistancia.Location = New System.Drawing.Point(325, 90)
        Me.lblDistancia.Name = "lblDistancia"
        Me.lblDistancia.Size = New System.Drawing.Size(90, 22)
        Me.lblDistancia.StyleController = Me.LayoutControl1
        Me.lblDistancia.TabIndex = 39
        'txtemail
        Me.txtemail.EditValue = ""
        Me.txtemail.EnterMoveNextControl = True
        Me.txtemail.Location = New System.Drawing.Point(7, 90)
        Me.txtemail.MenuManager = Me.RibbonControl1
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.Properties.Appearance.Options.UseFont = True
        Me.txtemail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtemail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtemail.Properties.MaxLength = 99
        Me.txtemail.Size = New System.Drawing.Size(200, 22)
        Me.txtemail.StyleController = Me.LayoutControl1
        Me.txtemail.TabIndex = 9
        'cmbSexo
        Me.cmbSexo.EditValue = "Masculino"
        Me.cmbSexo.EnterMoveNextControl = True
        Me.cmbSexo.Location = New System.Drawing.Point(214, 48)
        Me.cmbSexo.MenuManager = Me.RibbonControl1
        Me.cmbSexo.Name = "cmbSexo"
        Me.cmbSexo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSexo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbSexo.Properties.Appearance.Options.UseFont = True
        Me.cmbSexo.Properties.Appearance.Options.UseForeColor = True
        Me.cmbSexo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSexo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSexo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSexo.Properties.Items.AddRange(New Object() {"Masculino", "Feminino"})
        Me.cmbSexo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSexo.Size = New System.Drawing.Size(90, 22)
        Me.cmbSexo.StyleController = Me.LayoutControl1
        Me.cmbSexo.TabIndex = 3
        'txtddd
        Me.txtddd.EditValue = ""
        Me.txtddd.EnterMoveNextControl = True
        Me.txtddd.Location = New System.Drawing.Point(7, 48)
        Me.txtddd.MenuManager = Me.RibbonControl1
        Me.txtddd.Name = "txtddd"
        Me.txtddd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtddd.Properties.Appearance.Options.UseFont = True
        Me.txtddd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtddd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtddd.Properties.MaxLength = 2
        Me.txtddd.Size = New System.Drawing.Size(35, 22)
        Me.txtddd.StyleController = Me.LayoutControl1
        Me.txtddd.TabIndex = 1
        'txtbairro
        Me.txtbairro.EditValue = ""
        Me.txtbairro.EnterMoveNextControl = True
        Me.txtbairro.Location = New System.Drawing.Point(591, 132)
        Me.txtbairro.MenuManager = Me.RibbonControl1
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbairro.Properties.Appearance.Options.UseFont = True
        Me.txtbairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtbairro.Properties.MaxLength = 99
        Me.txtbairro.Size = New System.Drawing.Size(110, 20)
        Me.txtbairro.StyleController = Me.LayoutControl1
        Me.txtbairro.TabIndex = 15
        'txtcomplemento
        Me.txtcomplemento.EnterMoveNextControl = True
        Me.txtcomplemento.Location = New System.Drawing.Point(393, 132)
        Me.txtcomplemento.MenuManager = Me.RibbonControl1
        Me.txtcomplemento.Name = "txtcomplemento"
        Me.txtcomplemento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcomplemento.Properties.Appearance.Options.UseFont = True
        Me.txtcomplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcomplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcomplemento.Properties.MaxLength = 99
        Me.txtcomplemento.Size = New System.Drawing.Size(194, 20)
        Me.txtcomplemento.StyleController = Me.LayoutControl1
        Me.txtcomplemento.TabIndex = 14
        'txtnumero
        Me.txtnumero.EnterMoveNextControl = True
        Me.txtnumero.Location = New System.Drawing.Point(299, 132)
        Me.txtnumero.MenuManager = Me.RibbonControl1
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumero.Properties.Appearance.Options.UseFont = True
        Me.txtnumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnumero.Properties.MaxLength = 99
        Me.txtnumero.Size = New System.Drawing.Size(90, 20)
        Me.txtnumero.StyleController = Me.LayoutControl1
        Me.txtnumero.TabIndex = 13
        'txtendereco
        Me.txtendereco.EnterMoveNextControl = True
        Me.txtendereco.Location = New System.Drawing.Point(101, 132)
        Me.txtendereco.MenuManager = Me.RibbonControl1
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtendereco.Properties.Appearance.Options.UseFont = True
        Me.txtendereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtendereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtendereco.Properties.MaxLength = 99
        Me.txtendereco.Size = New System.Drawing.Size(194, 20)
        Me.txtendereco.StyleController = Me.LayoutControl1
        Me.txtendereco.TabIndex = 12
        'txtcep
        Me.txtcep.EditValue = ""
        Me.txtcep.EnterMoveNextControl = True
        Me.txtcep.Location = New System.Drawing.Point(7, 132)
        Me.txtcep.MenuManager = Me.RibbonControl1
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcep.Properties.Appearance.Options.UseFont = True
        Me.txtcep.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcep.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcep.Properties.MaxLength = 8
        Me.txtcep.Size = New System.Drawing.Size(90, 20)
        Me.txtcep.StyleController = Me.LayoutControl1
        Me.txtcep.TabIndex = 11
        'txtobs
        Me.txtobs.EditValue = ""
        Me.txtobs.EnterMoveNextControl = True
        Me.txtobs.Location = New System.Drawing.Point(764, 48)
        Me.txtobs.MenuManager = Me.RibbonControl1
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtobs.Properties.Appearance.Options.UseFont = True
        Me.txtobs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtobs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtobs.Properties.MaxLength = 99
        Me.txtobs.Size = New System.Drawing.Size(253, 22)
        Me.txtobs.StyleController = Me.LayoutControl1
        Me.txtobs.TabIndex = 8
        'txttaxa
        Me.txttaxa.EditValue = ""
        Me.txttaxa.EnterMoveNextControl = True
        Me.txttaxa.Location = New System.Drawing.Point(680, 48)
        Me.txttaxa.MenuManager = Me.RibbonControl1
        Me.txttaxa.Name = "txttaxa"
        Me.txttaxa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttaxa.Properties.Appearance.Options.UseFont = True
        Me.txttaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txttaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txttaxa.Size = New System.Drawing.Size(80, 22)
        Me.txttaxa.StyleController = Me.LayoutControl1
        Me.txttaxa.TabIndex = 7
        'txtsobrenome
        Me.txtsobrenome.EditValue = ""
        Me.txtsobrenome.EnterMoveNextControl = True
        Me.txtsobrenome.Location = New System.Drawing.Point(412, 48)
        Me.txtsobrenome.MenuManager = Me.RibbonControl1
        Me.txtsobrenome.Name = "txtsobrenome"
        Me.txtsobrenome.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsobrenome.Properties.Appearance.Options.UseFont = True
        Me.txtsobrenome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtsobrenome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtsobrenome.Properties.MaxLength = 99
        Me.txtsobrenome.Size = New System.Drawing.Size(140, 22)
        Me.txtsobrenome.StyleController = Me.LayoutControl1
        Me.txtsobrenome.TabIndex = 5
        'txtcpf
        Me.txtcpf.EditValue = ""
        Me.txtcpf.EnterMoveNextControl = True
        Me.txtcpf.Location = New System.Drawing.Point(556, 48)
        Me.txtcpf.MenuManager = Me.RibbonControl1
        Me.txtcpf.Name = "txtcpf"
        Me.txtcpf.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcpf.Properties.Appearance.Options.UseFont = True
        Me.txtcpf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcpf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcpf.Size = New System.Drawing.Size(120, 22)
        Me.txtcpf.StyleController = Me.LayoutControl1
        Me.txtcpf.TabIndex = 6
        'txtnome
        Me.txtnome.EditValue = ""
        Me.txtnome.EnterMoveNextControl = True
        Me.txtnome.Location = New System.Drawing.Point(308, 48)
        Me.txtnome.MenuManager = Me.RibbonControl1
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.Properties.Appearance.Options.UseFont = True
        Me.txtnome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnome.Properties.MaxLength = 99
        Me.txtnome.Size = New System.Drawing.Size(100, 22)
        Me.txtnome.StyleController = Me.LayoutControl1
        Me.txtnome.TabIndex = 4
        'txttelefone
        Me.txttelefone.EditValue = ""
        Me.txttelefone.Location = New System.Drawing.Point(46, 51)
        Me.txttelefone.MenuManager = Me.RibbonControl1
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txttelefone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefone.Properties.Appearance.Options.UseBackColor = True
        Me.txttelefone.Properties.Appearance.Options.UseFont = True
        Me.txttelefone.Properties.Appearance.Options.UseTextOptions = True
        Me.txttelefone.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txttelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txttelefone.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txttelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txttelefone.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txttelefone.Properties.MaxLength = 9
        Me.txttelefone.Size = New System.Drawing.Size(120, 22)
        Me.txttelefone.StyleController = Me.LayoutControl1
        Me.txttelefone.TabIndex = 2
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.lbltotal)
        Me.Panel5.Controls.Add(Me.lbltaxa)
        Me.Panel5.Controls.Add(Me.lblacrescimo)
        Me.Panel5.Controls.Add(Me.lbldesconto)
        Me.Panel5.Controls.Add(Me.lbltotalprodutos)
        Me.Panel5.Controls.Add(Me.lblsubtotal)
        Me.Panel5.Location = New System.Drawing.Point(711, 234)
        Me.Panel5.MaximumSize = New System.Drawing.Size(311, 215)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(311, 215)
        Me.Panel5.TabIndex = 8
        'lbltotal
        Me.lbltotal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbltotal.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotal.Appearance.Image = My.Resources.Resources.total_valor
        Me.lbltotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbltotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotal.Location = New System.Drawing.Point(3, 176)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Padding = New System.Windows.Forms.Padding(22, 0, 16, 0)
        Me.lbltotal.Size = New System.Drawing.Size(308, 38)
        Me.lbltotal.TabIndex = 116
        Me.lbltotal.Text = "0,00"
        'lbltaxa
        Me.lbltaxa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbltaxa.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltaxa.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltaxa.Appearance.Image = My.Resources.Resources.taxa_valor
        Me.lbltaxa.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltaxa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbltaxa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltaxa.Location = New System.Drawing.Point(3, 139)
        Me.lbltaxa.Name = "lbltaxa"
        Me.lbltaxa.Padding = New System.Windows.Forms.Padding(22, 0, 16, 0)
        Me.lbltaxa.Size = New System.Drawing.Size(308, 38)
        Me.lbltaxa.TabIndex = 117
        Me.lbltaxa.Text = "0,00"
        'lblacrescimo
        Me.lblacrescimo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblacrescimo.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacrescimo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblacrescimo.Appearance.Image = My.Resources.Resources.acrescimo_valor
        Me.lblacrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblacrescimo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblacrescimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblacrescimo.Location = New System.Drawing.Point(3, 107)
        Me.lblacrescimo.Name = "lblacrescimo"
        Me.lblacrescimo.Padding = New System.Windows.Forms.Padding(22, 0, 16, 10)
        Me.lblacrescimo.Size = New System.Drawing.Size(308, 38)
        Me.lblacrescimo.TabIndex = 118
        Me.lblacrescimo.Text = "0,00"
        'lbldesconto
        Me.lbldesconto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbldesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbldesconto.Appearance.Image = My.Resources.Resources.desconto_valor
        Me.lbldesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbldesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbldesconto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbldesconto.Location = New System.Drawing.Point(3, 73)
        Me.lbldesconto.Name = "lbldesconto"
        Me.lbldesconto.Padding = New System.Windows.Forms.Padding(22, 0, 16, 10)
        Me.lbldesconto.Size = New System.Drawing.Size(308, 38)
        Me.lbldesconto.TabIndex = 119
        Me.lbldesconto.Text = "0,00"
        'lbltotalprodutos
        Me.lbltotalprodutos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbltotalprodutos.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalprodutos.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalprodutos.Appearance.Image = My.Resources.Resources.produto_valor1
        Me.lbltotalprodutos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalprodutos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbltotalprodutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotalprodutos.Location = New System.Drawing.Point(3, 37)
        Me.lbltotalprodutos.Name = "lbltotalprodutos"
        Me.lbltotalprodutos.Padding = New System.Windows.Forms.Padding(22, 0, 16, 10)
        Me.lbltotalprodutos.Size = New System.Drawing.Size(308, 38)
        Me.lbltotalprodutos.TabIndex = 120
        Me.lbltotalprodutos.Text = "0,00"
        'lblsubtotal
        Me.lblsubtotal.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsubtotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblsubtotal.Appearance.Image = My.Resources.Resources.subtotal_3
        Me.lblsubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblsubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblsubtotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblsubtotal.Location = New System.Drawing.Point(3, 1)
        Me.lblsubtotal.Name = "lblsubtotal"
        Me.lblsubtotal.Padding = New System.Windows.Forms.Padding(22, 0, 16, 5)
        Me.lblsubtotal.Size = New System.Drawing.Size(308, 38)
        Me.lblsubtotal.TabIndex = 121
        Me.lblsubtotal.Text = "0,00"
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.grdControlVendidos)
        Me.Panel4.Location = New System.Drawing.Point(2, 234)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(705, 287)
        Me.Panel4.TabIndex = 7
        'grdControlVendidos
        Me.grdControlVendidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlVendidos.Location = New System.Drawing.Point(0, 0)
        Me.grdControlVendidos.MainView = Me.grdViewVendidos
        Me.grdControlVendidos.MenuManager = Me.RibbonControl1
        Me.grdControlVendidos.Name = "grdControlVendidos"
        Me.grdControlVendidos.Size = New System.Drawing.Size(705, 287)
        Me.grdControlVendidos.TabIndex = 20
        Me.grdControlVendidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewVendidos})
        'grdViewVendidos
        Me.grdViewVendidos.GridControl = Me.grdControlVendidos
        Me.grdViewVendidos.Name = "grdViewVendidos"
        'txtstatussat
        Me.txtstatussat.EditValue = ""
        Me.txtstatussat.Location = New System.Drawing.Point(711, 453)
        Me.txtstatussat.MenuManager = Me.RibbonControl1
        Me.txtstatussat.Name = "txtstatussat"
        Me.txtstatussat.Properties.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtstatussat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstatussat.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtstatussat.Properties.Appearance.Options.UseBackColor = True
        Me.txtstatussat.Properties.Appearance.Options.UseFont = True
        Me.txtstatussat.Properties.Appearance.Options.UseForeColor = True
        Me.txtstatussat.Properties.ReadOnly = True
        Me.txtstatussat.Size = New System.Drawing.Size(311, 68)
        Me.txtstatussat.StyleController = Me.LayoutControl1
        Me.txtstatussat.TabIndex = 44
        Me.txtstatussat.UseOptimizedRendering = True
        Me.txtstatussat.Visible = False
        'LayoutControlGroup1
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControlGroup1.AppearanceGroup.Image = My.Resources.Resources.fundo
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseImage = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Image = My.Resources.Resources.fundo
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseImage = True
        Me.LayoutControlGroup1.BackgroundImage = My.Resources.Resources.fundo
        Me.LayoutControlGroup1.CaptionImagePadding = New DevExpress.XtraLayout.Utils.Padding(1, 2, 0, 0)
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.layStatusSat, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 523)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.Panel4
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(709, 291)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.Panel5
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(709, 232)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(315, 219)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        'layStatusSat
        Me.layStatusSat.Control = Me.txtstatussat
        Me.layStatusSat.CustomizationFormText = "layStatusSat"
        Me.layStatusSat.Location = New System.Drawing.Point(709, 451)
        Me.layStatusSat.Name = "layStatusSat"
        Me.layStatusSat.Size = New System.Drawing.Size(315, 72)
        Me.layStatusSat.Text = "layStatusSat"
        Me.layStatusSat.TextSize = New System.Drawing.Size(0, 0)
        Me.layStatusSat.TextToControlDistance = 0
        Me.layStatusSat.TextVisible = False
        Me.layStatusSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'LayoutControlGroup2
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Dados do Cliente"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem25, Me.LayoutControlItem7, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.lcgDataAniversario, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem12, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem22, Me.lycSaldoPendura, Me.lciTabelaPreco})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1024, 161)
        Me.LayoutControlGroup2.Text = "Dados do Cliente"
        'LayoutControlItem2
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.txtddd
        Me.LayoutControlItem2.CustomizationFormText = "Ddd"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(39, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(39, 1)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(39, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Ddd"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem3
        Me.LayoutControlItem3.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.txttelefone
        Me.LayoutControlItem3.CustomizationFormText = "Telefone"
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(39, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Telefone(Ctrl+C)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(139, 16)
        'LayoutControlItem25
        Me.LayoutControlItem25.Control = Me.btnAdicionaTelefone
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Image = CType(resources.GetObject("LayoutControlItem25.Image"), System.Drawing.Image)
        Me.LayoutControlItem25.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem25.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(44, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        'LayoutControlItem7
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.cmbSexo
        Me.LayoutControlItem7.CustomizationFormText = "Sexo"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(207, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(94, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(94, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Sexo"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem13
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem13.Control = Me.txtnome
        Me.LayoutControlItem13.CustomizationFormText = "Nome"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(301, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(104, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(104, 1)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(104, 42)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Nome"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem14
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem14.Control = Me.txtsobrenome
        Me.LayoutControlItem14.CustomizationFormText = "SobreNome"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(144, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(144, 1)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(144, 42)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "SobreNome"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem18
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem18.Control = Me.txtcpf
        Me.LayoutControlItem18.CustomizationFormText = "Cpf/Cnpj"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(549, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(124, 1)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Cpf/Cnpj"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem19
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem19.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem19.Control = Me.txttaxa
        Me.LayoutControlItem19.CustomizationFormText = "Taxa R$"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(673, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(84, 1)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(84, 42)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Taxa R$"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem20
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem20.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem20.Control = Me.txtobs
        Me.LayoutControlItem20.CustomizationFormText = "Obs"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(757, 0)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(195, 1)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(257, 42)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Obs"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem21
        Me.LayoutControlItem21.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem21.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem21.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem21.Control = Me.txtemail
        Me.LayoutControlItem21.CustomizationFormText = "Email"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(204, 42)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(204, 42)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(204, 42)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Email"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(139, 13)
        'lcgDataAniversario
        Me.lcgDataAniversario.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDataAniversario.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lcgDataAniversario.AppearanceItemCaption.Options.UseFont = True
        Me.lcgDataAniversario.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcgDataAniversario.Control = Me.dtpDataAniversao
        Me.lcgDataAniversario.CustomizationFormText = "Data Aniversário"
        Me.lcgDataAniversario.Location = New System.Drawing.Point(204, 42)
        Me.lcgDataAniversario.MaxSize = New System.Drawing.Size(114, 0)
        Me.lcgDataAniversario.MinSize = New System.Drawing.Size(114, 40)
        Me.lcgDataAniversario.Name = "lcgDataAniversario"
        Me.lcgDataAniversario.Size = New System.Drawing.Size(114, 42)
        Me.lcgDataAniversario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcgDataAniversario.Text = "Data Aniversário"
        Me.lcgDataAniversario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcgDataAniversario.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem23
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem23.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem23.Control = Me.lblDistancia
        Me.LayoutControlItem23.CustomizationFormText = "Distancia"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(318, 42)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(94, 0)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(94, 36)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Distancia"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem24
        Me.LayoutControlItem24.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem24.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem24.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem24.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem24.Control = Me.lblTempoMedio
        Me.LayoutControlItem24.CustomizationFormText = "Tempo Médio"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(412, 42)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(104, 0)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(104, 36)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(104, 42)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Tempo Médio"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem26
        Me.LayoutControlItem26.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem26.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem26.Control = Me.lblTotalPedidos
        Me.LayoutControlItem26.CustomizationFormText = "Total Pedidos"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(610, 42)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(94, 33)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Total Pedidos"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem27
        Me.LayoutControlItem27.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem27.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem27.Control = Me.lblFidelidade
        Me.LayoutControlItem27.CustomizationFormText = "Fidelidade"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(704, 42)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(106, 33)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(155, 42)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Fidelidade"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(139, 13)
        Me.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'LayoutControlItem12
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem12.Control = Me.txtcep
        Me.LayoutControlItem12.CustomizationFormText = "Cep"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Cep"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem8
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem8.Control = Me.txtendereco
        Me.LayoutControlItem8.CustomizationFormText = "Endereço"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(94, 84)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(195, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(198, 42)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Endereço"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem9
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem9.Control = Me.txtnumero
        Me.LayoutControlItem9.CustomizationFormText = "Numero"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(292, 84)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(94, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Numero"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem10
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem10.Control = Me.txtcomplemento
        Me.LayoutControlItem10.CustomizationFormText = "Complemento"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(386, 84)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(195, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(198, 42)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Complemento"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem11
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem11.Control = Me.txtbairro
        Me.LayoutControlItem11.CustomizationFormText = "Bairro"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(584, 84)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(114, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(114, 42)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Bairro"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem22
        Me.LayoutControlItem22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem22.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem22.Control = Me.txtCidade
        Me.LayoutControlItem22.CustomizationFormText = "Cidade"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(698, 84)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(316, 42)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Cidade"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(139, 13)
        'lycSaldoPendura
        Me.lycSaldoPendura.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lycSaldoPendura.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lycSaldoPendura.AppearanceItemCaption.Options.UseFont = True
        Me.lycSaldoPendura.AppearanceItemCaption.Options.UseForeColor = True
        Me.lycSaldoPendura.Control = Me.lblSaldoPendura
        Me.lycSaldoPendura.CustomizationFormText = "Saldo"
        Me.lycSaldoPendura.Location = New System.Drawing.Point(516, 42)
        Me.lycSaldoPendura.MaxSize = New System.Drawing.Size(94, 0)
        Me.lycSaldoPendura.MinSize = New System.Drawing.Size(94, 33)
        Me.lycSaldoPendura.Name = "lycSaldoPendura"
        Me.lycSaldoPendura.Size = New System.Drawing.Size(94, 42)
        Me.lycSaldoPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycSaldoPendura.Text = "Saldo"
        Me.lycSaldoPendura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycSaldoPendura.TextSize = New System.Drawing.Size(139, 13)
        Me.lycSaldoPendura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'lciTabelaPreco
        Me.lciTabelaPreco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTabelaPreco.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciTabelaPreco.AppearanceItemCaption.Options.UseFont = True
        Me.lciTabelaPreco.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTabelaPreco.Control = Me.lblTabelaPreco
        Me.lciTabelaPreco.CustomizationFormText = "Tabela de Preço"
        Me.lciTabelaPreco.Location = New System.Drawing.Point(859, 42)
        Me.lciTabelaPreco.MaxSize = New System.Drawing.Size(159, 40)
        Me.lciTabelaPreco.MinSize = New System.Drawing.Size(136, 33)
        Me.lciTabelaPreco.Name = "lciTabelaPreco"
        Me.lciTabelaPreco.Size = New System.Drawing.Size(155, 42)
        Me.lciTabelaPreco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabelaPreco.Text = "Tabela de Preço (Ctrl+T)"
        Me.lciTabelaPreco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabelaPreco.TextSize = New System.Drawing.Size(139, 13)
        Me.lciTabelaPreco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        'LayoutControlGroup3
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Dados do Produto"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem17, Me.LayoutControlItem6, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.lciObsProduto})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1024, 71)
        Me.LayoutControlGroup3.Text = "Dados do Produto"
        'LayoutControlItem1
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.txtcodigo
        Me.LayoutControlItem1.CustomizationFormText = "Código"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Código"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem17
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem17.Control = Me.lbldescricaoproduto
        Me.LayoutControlItem17.CustomizationFormText = "Descrição do Produto"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(94, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(394, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Descrição do Produto"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem6
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.lblunitario
        Me.LayoutControlItem6.CustomizationFormText = "Valor Unitário"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(758, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(102, 33)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Valor Unitário"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem15
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem15.Control = Me.lblunidade
        Me.LayoutControlItem15.CustomizationFormText = "Unidade"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(860, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(64, 33)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Unidade"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(139, 13)
        'LayoutControlItem16
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem16.Control = Me.txtqtd
        Me.LayoutControlItem16.CustomizationFormText = "Qtd"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(924, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Qtd"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(139, 13)
        'lciObsProduto
        Me.lciObsProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObsProduto.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciObsProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciObsProduto.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObsProduto.Control = Me.txtObsProduto
        Me.lciObsProduto.CustomizationFormText = "Observação do Produto"
        Me.lciObsProduto.Location = New System.Drawing.Point(488, 0)
        Me.lciObsProduto.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciObsProduto.MinSize = New System.Drawing.Size(124, 40)
        Me.lciObsProduto.Name = "lciObsProduto"
        Me.lciObsProduto.Size = New System.Drawing.Size(270, 40)
        Me.lciObsProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObsProduto.Text = "Observação do Produto"
        Me.lciObsProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObsProduto.TextSize = New System.Drawing.Size(139, 13)
        'tmrStatus
        Me.tmrStatus.Enabled = True
        Me.tmrStatus.Interval = 1000
        'tmrPedidos
        Me.tmrPedidos.Enabled = True
        Me.tmrPedidos.Interval = 30000
        'frm_vendas_delivery
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_vendas_delivery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delivery"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtObsProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataAniversao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataAniversao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSexo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtddd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcomplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtendereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtobs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsobrenome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.grdControlVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstatussat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStatusSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDataAniversario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lycSaldoPendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabelaPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObsProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
