Partial Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    'Para o Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vendas_recebimento))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDivisaoCupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEmissaoModelo2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgModeloNota2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoDivisaoCupom = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.gdcFormaPagamento = New MeltaNo.DXSample.MyGridControl()
        Me.gdvFormaPagamento = New MeltaNo.DXSample.MyGridView()
        Me.gdclancado = New MeltaNo.DXSample.MyGridControl()
        Me.gdvlancado = New MeltaNo.DXSample.MyGridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbIngresso = New System.Windows.Forms.ComboBox()
        Me.lblingresso = New System.Windows.Forms.Label()
        Me.txtentregador = New DevExpress.XtraEditors.TextEdit()
        Me.lbltextoentregador = New System.Windows.Forms.Label()
        Me.grdControlCartao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCartao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumeroPessoas = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIdentificacao = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbltextopedido = New System.Windows.Forms.Label()
        Me.txtNumeroPedido = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtvalor = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCarrefaValor = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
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
        Me.btnlancaforma = New DevExpress.XtraEditors.CheckButton()
        Me.prgbarra = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.txttelefone = New DevExpress.XtraEditors.TextEdit()
        Me.lblnomecliente = New System.Windows.Forms.Label()
        Me.btnProcuraCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.lbltotalproduto = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lbltroco = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalrecebimento = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblservico = New DevExpress.XtraEditors.LabelControl()
        Me.lblacrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lbldesconto = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdcFormaPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvFormaPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdclancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvlancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtentregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroPessoas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentificacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvalor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.btnRecebimento, Me.BarButtonItem9, Me.BarStaticItem1, Me.BarButtonItem8, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.btnDivisaoCupom, Me.btnEmissaoModelo2})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 21
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(968, 134)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "NOVO(F3)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "GRAVAR(F9)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "CPF/CNPJ(F1)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "DIVIDIR CUPOM"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "FECHAR CONTA"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.LargeGlyph = CType(resources.GetObject("BarButtonItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "CLIENTES"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.LargeGlyph = CType(resources.GetObject("BarButtonItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "CANCELAR ULT.CUPOM"
        Me.BarButtonItem7.Glyph = CType(resources.GetObject("BarButtonItem7.Glyph"), System.Drawing.Image)
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.LargeGlyph = CType(resources.GetObject("BarButtonItem7.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnRecebimento
        '
        Me.btnRecebimento.Caption = "NOVO(F3)"
        Me.btnRecebimento.Glyph = CType(resources.GetObject("btnRecebimento.Glyph"), System.Drawing.Image)
        Me.btnRecebimento.Id = 8
        Me.btnRecebimento.LargeGlyph = CType(resources.GetObject("btnRecebimento.LargeGlyph"), System.Drawing.Image)
        Me.btnRecebimento.Name = "btnRecebimento"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "RECEBIMENTO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GAVETA(F9)"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 9
        Me.BarButtonItem9.LargeGlyph = My.Resources.Resources._32x32
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 10
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "DESCONTO/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACRÉSCIMO(F4)"
        Me.BarButtonItem8.Id = 12
        Me.BarButtonItem8.LargeGlyph = My.Resources.Resources.desconto32x32
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "INSERIR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CLINTE(F6)"
        Me.BarButtonItem10.Glyph = CType(resources.GetObject("BarButtonItem10.Glyph"), System.Drawing.Image)
        Me.BarButtonItem10.Id = 13
        Me.BarButtonItem10.LargeGlyph = CType(resources.GetObject("BarButtonItem10.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "PROCURAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CLIENTE(F5)"
        Me.BarButtonItem11.Glyph = CType(resources.GetObject("BarButtonItem11.Glyph"), System.Drawing.Image)
        Me.BarButtonItem11.Id = 14
        Me.BarButtonItem11.LargeGlyph = CType(resources.GetObject("BarButtonItem11.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "CALCULADORA(+)"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 15
        Me.BarButtonItem12.LargeGlyph = My.Resources.Resources.a_calculator_256
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "GAVETA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.BarButtonItem13.Glyph = CType(resources.GetObject("BarButtonItem13.Glyph"), System.Drawing.Image)
        Me.BarButtonItem13.Id = 16
        Me.BarButtonItem13.LargeGlyph = My.Resources.Resources.gaveta32x32
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "REPIQUE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + R)"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 17
        Me.BarButtonItem14.LargeGlyph = CType(resources.GetObject("BarButtonItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "VOLTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.BarButtonItem15.Glyph = CType(resources.GetObject("BarButtonItem15.Glyph"), System.Drawing.Image)
        Me.BarButtonItem15.Id = 18
        Me.BarButtonItem15.LargeGlyph = CType(resources.GetObject("BarButtonItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'btnDivisaoCupom
        '
        Me.btnDivisaoCupom.Caption = "Divisão de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cupom(Ctrl + D)"
        Me.btnDivisaoCupom.Glyph = CType(resources.GetObject("btnDivisaoCupom.Glyph"), System.Drawing.Image)
        Me.btnDivisaoCupom.Id = 19
        Me.btnDivisaoCupom.LargeGlyph = CType(resources.GetObject("btnDivisaoCupom.LargeGlyph"), System.Drawing.Image)
        Me.btnDivisaoCupom.Name = "btnDivisaoCupom"
        '
        'btnEmissaoModelo2
        '
        Me.btnEmissaoModelo2.Caption = "Nota Modelo 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + T)"
        Me.btnEmissaoModelo2.Glyph = CType(resources.GetObject("btnEmissaoModelo2.Glyph"), System.Drawing.Image)
        Me.btnEmissaoModelo2.Id = 20
        Me.btnEmissaoModelo2.LargeGlyph = CType(resources.GetObject("btnEmissaoModelo2.LargeGlyph"), System.Drawing.Image)
        Me.btnEmissaoModelo2.Name = "btnEmissaoModelo2"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.pgModeloNota2, Me.grupoDivisaoCupom, Me.RibbonPageGroup6})
        Me.RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRecebimento)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'pgModeloNota2
        '
        Me.pgModeloNota2.AllowTextClipping = False
        Me.pgModeloNota2.ItemLinks.Add(Me.btnEmissaoModelo2)
        Me.pgModeloNota2.Name = "pgModeloNota2"
        Me.pgModeloNota2.ShowCaptionButton = False
        '
        'grupoDivisaoCupom
        '
        Me.grupoDivisaoCupom.AllowTextClipping = False
        Me.grupoDivisaoCupom.ItemLinks.Add(Me.btnDivisaoCupom)
        Me.grupoDivisaoCupom.Name = "grupoDivisaoCupom"
        Me.grupoDivisaoCupom.ShowCaptionButton = False
        Me.grupoDivisaoCupom.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(968, 25)
        '
        'gdcFormaPagamento
        '
        Me.gdcFormaPagamento.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdcFormaPagamento.Location = New System.Drawing.Point(183, 99)
        Me.gdcFormaPagamento.MainView = Me.gdvFormaPagamento
        Me.gdcFormaPagamento.Name = "gdcFormaPagamento"
        Me.gdcFormaPagamento.Size = New System.Drawing.Size(408, 311)
        Me.gdcFormaPagamento.TabIndex = 4
        Me.gdcFormaPagamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvFormaPagamento})
        '
        'gdvFormaPagamento
        '
        Me.gdvFormaPagamento.GridControl = Me.gdcFormaPagamento
        Me.gdvFormaPagamento.Name = "gdvFormaPagamento"
        Me.gdvFormaPagamento.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvFormaPagamento.OptionsView.ShowGroupPanel = False
        '
        'gdclancado
        '
        Me.gdclancado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdclancado.Location = New System.Drawing.Point(183, 416)
        Me.gdclancado.MainView = Me.gdvlancado
        Me.gdclancado.Name = "gdclancado"
        Me.gdclancado.Size = New System.Drawing.Size(408, 235)
        Me.gdclancado.TabIndex = 6
        Me.gdclancado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvlancado})
        '
        'gdvlancado
        '
        Me.gdvlancado.GridControl = Me.gdclancado
        Me.gdvlancado.Name = "gdvlancado"
        Me.gdvlancado.OptionsMenu.EnableGroupPanelMenu = False
        Me.gdvlancado.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Yellow
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.PanelControl1.Controls.Add(Me.cmbIngresso)
        Me.PanelControl1.Controls.Add(Me.lblingresso)
        Me.PanelControl1.Controls.Add(Me.txtentregador)
        Me.PanelControl1.Controls.Add(Me.lbltextoentregador)
        Me.PanelControl1.Controls.Add(Me.grdControlCartao)
        Me.PanelControl1.Controls.Add(Me.txtNumeroPessoas)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.txtIdentificacao)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.lbltextopedido)
        Me.PanelControl1.Controls.Add(Me.txtNumeroPedido)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 99)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(170, 552)
        Me.PanelControl1.TabIndex = 13
        '
        'cmbIngresso
        '
        Me.cmbIngresso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIngresso.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIngresso.FormattingEnabled = True
        Me.cmbIngresso.Location = New System.Drawing.Point(11, 278)
        Me.cmbIngresso.Name = "cmbIngresso"
        Me.cmbIngresso.Size = New System.Drawing.Size(144, 31)
        Me.cmbIngresso.TabIndex = 123
        Me.cmbIngresso.Visible = False
        '
        'lblingresso
        '
        Me.lblingresso.AutoSize = True
        Me.lblingresso.BackColor = System.Drawing.Color.Transparent
        Me.lblingresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblingresso.Location = New System.Drawing.Point(7, 255)
        Me.lblingresso.Name = "lblingresso"
        Me.lblingresso.Size = New System.Drawing.Size(103, 20)
        Me.lblingresso.TabIndex = 122
        Me.lblingresso.Text = "Nº Ingresso"
        Me.lblingresso.Visible = False
        '
        'txtentregador
        '
        Me.txtentregador.EditValue = ""
        Me.txtentregador.Location = New System.Drawing.Point(9, 219)
        Me.txtentregador.MenuManager = Me.RibbonControl1
        Me.txtentregador.Name = "txtentregador"
        Me.txtentregador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtentregador.Properties.Appearance.Options.UseFont = True
        Me.txtentregador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtentregador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtentregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtentregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtentregador.Properties.AutoHeight = False
        Me.txtentregador.Size = New System.Drawing.Size(146, 30)
        Me.txtentregador.TabIndex = 121
        Me.txtentregador.Visible = False
        '
        'lbltextoentregador
        '
        Me.lbltextoentregador.AutoSize = True
        Me.lbltextoentregador.BackColor = System.Drawing.Color.Transparent
        Me.lbltextoentregador.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextoentregador.Location = New System.Drawing.Point(5, 197)
        Me.lbltextoentregador.Name = "lbltextoentregador"
        Me.lbltextoentregador.Size = New System.Drawing.Size(99, 20)
        Me.lbltextoentregador.TabIndex = 120
        Me.lbltextoentregador.Text = "Entregador"
        Me.lbltextoentregador.Visible = False
        '
        'grdControlCartao
        '
        Me.grdControlCartao.Location = New System.Drawing.Point(5, 378)
        Me.grdControlCartao.MainView = Me.grdViewCartao
        Me.grdControlCartao.MenuManager = Me.RibbonControl1
        Me.grdControlCartao.Name = "grdControlCartao"
        Me.grdControlCartao.Size = New System.Drawing.Size(150, 168)
        Me.grdControlCartao.TabIndex = 119
        Me.grdControlCartao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCartao})
        Me.grdControlCartao.Visible = False
        '
        'grdViewCartao
        '
        Me.grdViewCartao.GridControl = Me.grdControlCartao
        Me.grdViewCartao.Name = "grdViewCartao"
        '
        'txtNumeroPessoas
        '
        Me.txtNumeroPessoas.EditValue = ""
        Me.txtNumeroPessoas.Location = New System.Drawing.Point(9, 160)
        Me.txtNumeroPessoas.MenuManager = Me.RibbonControl1
        Me.txtNumeroPessoas.Name = "txtNumeroPessoas"
        Me.txtNumeroPessoas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPessoas.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroPessoas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroPessoas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumeroPessoas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroPessoas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroPessoas.Properties.AutoHeight = False
        Me.txtNumeroPessoas.Properties.MaxLength = 3
        Me.txtNumeroPessoas.Size = New System.Drawing.Size(146, 30)
        Me.txtNumeroPessoas.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Nº Pessoas"
        '
        'txtIdentificacao
        '
        Me.txtIdentificacao.EditValue = ""
        Me.txtIdentificacao.Location = New System.Drawing.Point(9, 94)
        Me.txtIdentificacao.MenuManager = Me.RibbonControl1
        Me.txtIdentificacao.Name = "txtIdentificacao"
        Me.txtIdentificacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdentificacao.Properties.Appearance.Options.UseFont = True
        Me.txtIdentificacao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIdentificacao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIdentificacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIdentificacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIdentificacao.Properties.AutoHeight = False
        Me.txtIdentificacao.Size = New System.Drawing.Size(149, 30)
        Me.txtIdentificacao.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Cpf/Cnpj"
        '
        'lbltextopedido
        '
        Me.lbltextopedido.AutoSize = True
        Me.lbltextopedido.BackColor = System.Drawing.Color.Transparent
        Me.lbltextopedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextopedido.Location = New System.Drawing.Point(5, 14)
        Me.lbltextopedido.Name = "lbltextopedido"
        Me.lbltextopedido.Size = New System.Drawing.Size(88, 20)
        Me.lbltextopedido.TabIndex = 10
        Me.lbltextopedido.Text = "Nº Pedido"
        '
        'txtNumeroPedido
        '
        Me.txtNumeroPedido.EditValue = ""
        Me.txtNumeroPedido.Location = New System.Drawing.Point(9, 37)
        Me.txtNumeroPedido.MenuManager = Me.RibbonControl1
        Me.txtNumeroPedido.Name = "txtNumeroPedido"
        Me.txtNumeroPedido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPedido.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroPedido.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroPedido.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumeroPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroPedido.Properties.AutoHeight = False
        Me.txtNumeroPedido.Size = New System.Drawing.Size(149, 29)
        Me.txtNumeroPedido.TabIndex = 1
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.GW2
        Me.PictureEdit1.Location = New System.Drawing.Point(236, 5)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(120, 178)
        Me.PictureEdit1.TabIndex = 118
        '
        'txtvalor
        '
        Me.txtvalor.EditValue = ""
        Me.txtvalor.Location = New System.Drawing.Point(601, 122)
        Me.txtvalor.MenuManager = Me.RibbonControl1
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.Properties.Appearance.Options.UseFont = True
        Me.txtvalor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtvalor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtvalor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtvalor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtvalor.Properties.AutoHeight = False
        Me.txtvalor.Size = New System.Drawing.Size(128, 25)
        Me.txtvalor.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(597, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 20)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Valor (*)"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnCarrefaValor)
        Me.PanelControl2.Controls.Add(Me.SimpleButton13)
        Me.PanelControl2.Controls.Add(Me.SimpleButton12)
        Me.PanelControl2.Controls.Add(Me.PictureEdit1)
        Me.PanelControl2.Controls.Add(Me.SimpleButton11)
        Me.PanelControl2.Controls.Add(Me.SimpleButton10)
        Me.PanelControl2.Controls.Add(Me.SimpleButton9)
        Me.PanelControl2.Controls.Add(Me.SimpleButton8)
        Me.PanelControl2.Controls.Add(Me.SimpleButton7)
        Me.PanelControl2.Controls.Add(Me.SimpleButton6)
        Me.PanelControl2.Controls.Add(Me.SimpleButton5)
        Me.PanelControl2.Controls.Add(Me.SimpleButton4)
        Me.PanelControl2.Controls.Add(Me.SimpleButton3)
        Me.PanelControl2.Controls.Add(Me.SimpleButton2)
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Location = New System.Drawing.Point(601, 153)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(361, 195)
        Me.PanelControl2.TabIndex = 103
        '
        'btnCarrefaValor
        '
        Me.btnCarrefaValor.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCarrefaValor.Appearance.Options.UseFont = True
        Me.btnCarrefaValor.Image = CType(resources.GetObject("btnCarrefaValor.Image"), System.Drawing.Image)
        Me.btnCarrefaValor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCarrefaValor.Location = New System.Drawing.Point(181, 5)
        Me.btnCarrefaValor.LookAndFeel.SkinName = "McSkin"
        Me.btnCarrefaValor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCarrefaValor.Name = "btnCarrefaValor"
        Me.btnCarrefaValor.Size = New System.Drawing.Size(52, 40)
        Me.btnCarrefaValor.TabIndex = 129
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Image = CType(resources.GetObject("SimpleButton13.Image"), System.Drawing.Image)
        Me.SimpleButton13.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton13.Location = New System.Drawing.Point(181, 51)
        Me.SimpleButton13.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton13.TabIndex = 128
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Image = CType(resources.GetObject("SimpleButton12.Image"), System.Drawing.Image)
        Me.SimpleButton12.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton12.Location = New System.Drawing.Point(181, 97)
        Me.SimpleButton12.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(52, 86)
        Me.SimpleButton12.TabIndex = 127
        Me.SimpleButton12.Text = "ENTER"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Location = New System.Drawing.Point(123, 143)
        Me.SimpleButton11.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton11.TabIndex = 126
        Me.SimpleButton11.Text = ","
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Location = New System.Drawing.Point(8, 143)
        Me.SimpleButton10.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(110, 40)
        Me.SimpleButton10.TabIndex = 125
        Me.SimpleButton10.Text = "0"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Location = New System.Drawing.Point(124, 97)
        Me.SimpleButton9.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton9.TabIndex = 124
        Me.SimpleButton9.Text = "9"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Location = New System.Drawing.Point(66, 97)
        Me.SimpleButton8.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton8.TabIndex = 123
        Me.SimpleButton8.Text = "8"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Location = New System.Drawing.Point(8, 97)
        Me.SimpleButton7.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton7.TabIndex = 122
        Me.SimpleButton7.Text = "7"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Location = New System.Drawing.Point(123, 51)
        Me.SimpleButton6.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton6.TabIndex = 121
        Me.SimpleButton6.Text = "6"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Location = New System.Drawing.Point(66, 51)
        Me.SimpleButton5.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton5.TabIndex = 120
        Me.SimpleButton5.Text = "5"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Location = New System.Drawing.Point(8, 51)
        Me.SimpleButton4.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton4.TabIndex = 119
        Me.SimpleButton4.Text = "4"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(124, 5)
        Me.SimpleButton3.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton3.TabIndex = 118
        Me.SimpleButton3.Text = "3"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Location = New System.Drawing.Point(66, 5)
        Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton2.TabIndex = 117
        Me.SimpleButton2.Text = "2"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(8, 5)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton1.TabIndex = 116
        Me.SimpleButton1.Text = "1"
        '
        'btnlancaforma
        '
        Me.btnlancaforma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnlancaforma.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnlancaforma.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnlancaforma.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnlancaforma.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnlancaforma.Appearance.Options.UseBackColor = True
        Me.btnlancaforma.Appearance.Options.UseBorderColor = True
        Me.btnlancaforma.Appearance.Options.UseFont = True
        Me.btnlancaforma.Appearance.Options.UseForeColor = True
        Me.btnlancaforma.Image = CType(resources.GetObject("btnlancaforma.Image"), System.Drawing.Image)
        Me.btnlancaforma.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnlancaforma.Location = New System.Drawing.Point(735, 107)
        Me.btnlancaforma.LookAndFeel.SkinName = "McSkin"
        Me.btnlancaforma.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnlancaforma.Name = "btnlancaforma"
        Me.btnlancaforma.Size = New System.Drawing.Size(53, 40)
        Me.btnlancaforma.TabIndex = 6
        '
        'prgbarra
        '
        Me.prgbarra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgbarra.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgbarra.Appearance.Options.UseBackColor = True
        Me.prgbarra.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgbarra.AppearanceCaption.Options.UseFont = True
        Me.prgbarra.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgbarra.AppearanceDescription.Options.UseFont = True
        Me.prgbarra.Caption = "Aguarde Localizando ECF..."
        Me.prgbarra.Description = "Execultando..."
        Me.prgbarra.Location = New System.Drawing.Point(265, 286)
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Size = New System.Drawing.Size(422, 74)
        Me.prgbarra.TabIndex = 110
        Me.prgbarra.Text = "ProgressPanel1"
        Me.prgbarra.Visible = False
        '
        'txttelefone
        '
        Me.txttelefone.EditValue = ""
        Me.txttelefone.Location = New System.Drawing.Point(797, 120)
        Me.txttelefone.MenuManager = Me.RibbonControl1
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttelefone.Properties.Appearance.Options.UseFont = True
        Me.txttelefone.Properties.Appearance.Options.UseTextOptions = True
        Me.txttelefone.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txttelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txttelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txttelefone.Properties.AutoHeight = False
        Me.txttelefone.Size = New System.Drawing.Size(107, 27)
        Me.txttelefone.TabIndex = 7
        Me.txttelefone.Visible = False
        '
        'lblnomecliente
        '
        Me.lblnomecliente.BackColor = System.Drawing.Color.Transparent
        Me.lblnomecliente.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomecliente.ForeColor = System.Drawing.Color.Black
        Me.lblnomecliente.Location = New System.Drawing.Point(794, 99)
        Me.lblnomecliente.Name = "lblnomecliente"
        Me.lblnomecliente.Size = New System.Drawing.Size(110, 18)
        Me.lblnomecliente.TabIndex = 115
        Me.lblnomecliente.Text = "Identificação"
        Me.lblnomecliente.Visible = False
        '
        'btnProcuraCliente
        '
        Me.btnProcuraCliente.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProcuraCliente.Appearance.Options.UseFont = True
        Me.btnProcuraCliente.Image = CType(resources.GetObject("btnProcuraCliente.Image"), System.Drawing.Image)
        Me.btnProcuraCliente.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnProcuraCliente.Location = New System.Drawing.Point(910, 107)
        Me.btnProcuraCliente.LookAndFeel.SkinName = "McSkin"
        Me.btnProcuraCliente.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnProcuraCliente.Name = "btnProcuraCliente"
        Me.btnProcuraCliente.Size = New System.Drawing.Size(52, 40)
        Me.btnProcuraCliente.TabIndex = 8
        Me.btnProcuraCliente.Visible = False
        '
        'lbltotalproduto
        '
        Me.lbltotalproduto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalproduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalproduto.Appearance.Image = My.Resources.Resources.produto_valor
        Me.lbltotalproduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalproduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalproduto.Location = New System.Drawing.Point(24, 26)
        Me.lbltotalproduto.Name = "lbltotalproduto"
        Me.lbltotalproduto.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotalproduto.Size = New System.Drawing.Size(308, 38)
        Me.lbltotalproduto.TabIndex = 87
        Me.lbltotalproduto.Text = "0,00"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Image = CType(resources.GetObject("GroupControl1.AppearanceCaption.Image"), System.Drawing.Image)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseImage = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.lbltroco)
        Me.GroupControl1.Controls.Add(Me.lbltotalrecebimento)
        Me.GroupControl1.Controls.Add(Me.lbltotal)
        Me.GroupControl1.Controls.Add(Me.lblservico)
        Me.GroupControl1.Controls.Add(Me.lblacrescimo)
        Me.GroupControl1.Controls.Add(Me.lbldesconto)
        Me.GroupControl1.Controls.Add(Me.lbltotalproduto)
        Me.GroupControl1.Location = New System.Drawing.Point(601, 354)
        Me.GroupControl1.LookAndFeel.SkinName = "Dark Side"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(361, 297)
        Me.GroupControl1.TabIndex = 88
        Me.GroupControl1.Text = "Valores"
        '
        'lbltroco
        '
        Me.lbltroco.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltroco.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltroco.Appearance.Image = My.Resources.Resources.troco_total
        Me.lbltroco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltroco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltroco.Location = New System.Drawing.Point(24, 253)
        Me.lbltroco.Name = "lbltroco"
        Me.lbltroco.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltroco.Size = New System.Drawing.Size(308, 38)
        Me.lbltroco.TabIndex = 93
        Me.lbltroco.Text = "0,00"
        '
        'lbltotalrecebimento
        '
        Me.lbltotalrecebimento.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalrecebimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalrecebimento.Appearance.Image = My.Resources.Resources.recebimento_total2
        Me.lbltotalrecebimento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalrecebimento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalrecebimento.Location = New System.Drawing.Point(24, 214)
        Me.lbltotalrecebimento.Name = "lbltotalrecebimento"
        Me.lbltotalrecebimento.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotalrecebimento.Size = New System.Drawing.Size(308, 38)
        Me.lbltotalrecebimento.TabIndex = 92
        Me.lbltotalrecebimento.Text = "0,00"
        '
        'lbltotal
        '
        Me.lbltotal.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotal.Appearance.Image = My.Resources.Resources.total_valor
        Me.lbltotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotal.Location = New System.Drawing.Point(24, 174)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotal.Size = New System.Drawing.Size(308, 38)
        Me.lbltotal.TabIndex = 91
        Me.lbltotal.Text = "0,00"
        '
        'lblservico
        '
        Me.lblservico.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblservico.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblservico.Appearance.Image = My.Resources.Resources.servico_total
        Me.lblservico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblservico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblservico.Location = New System.Drawing.Point(24, 135)
        Me.lblservico.Name = "lblservico"
        Me.lblservico.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblservico.Size = New System.Drawing.Size(308, 38)
        Me.lblservico.TabIndex = 90
        Me.lblservico.Text = "0,00"
        '
        'lblacrescimo
        '
        Me.lblacrescimo.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacrescimo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblacrescimo.Appearance.Image = My.Resources.Resources.acrescimo_valor
        Me.lblacrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblacrescimo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblacrescimo.Location = New System.Drawing.Point(24, 97)
        Me.lblacrescimo.Name = "lblacrescimo"
        Me.lblacrescimo.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblacrescimo.Size = New System.Drawing.Size(308, 38)
        Me.lblacrescimo.TabIndex = 89
        Me.lblacrescimo.Text = "0,00"
        '
        'lbldesconto
        '
        Me.lbldesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbldesconto.Appearance.Image = My.Resources.Resources.desconto_valor
        Me.lbldesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbldesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbldesconto.Location = New System.Drawing.Point(24, 62)
        Me.lbldesconto.Name = "lbldesconto"
        Me.lbldesconto.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbldesconto.Size = New System.Drawing.Size(308, 38)
        Me.lbldesconto.TabIndex = 88
        Me.lbldesconto.Text = "0,00"
        '
        'frm_vendas_recebimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnProcuraCliente)
        Me.Controls.Add(Me.lblnomecliente)
        Me.Controls.Add(Me.txttelefone)
        Me.Controls.Add(Me.prgbarra)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.txtvalor)
        Me.Controls.Add(Me.btnlancaforma)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.gdclancado)
        Me.Controls.Add(Me.gdcFormaPagamento)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_vendas_recebimento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recebimento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdcFormaPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvFormaPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdclancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvlancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtentregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroPessoas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentificacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvalor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
