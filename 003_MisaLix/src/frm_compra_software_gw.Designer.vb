Partial Class frm_compra_software_gw
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compra_software_gw))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor_venda = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.obs_produto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.excluido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.col_codigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.habilitado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConsultaCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblManutencao = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreco = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoProd = New DevExpress.XtraEditors.TextEdit()
        Me.btnAddProd = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtPC = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPedido = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedido = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmbDiaVencimento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.TextEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblPorcentagemDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProduto = New DevExpress.XtraGrid.GridControl()
        Me.tvProdutos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.lcgHistorico = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbFiltro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnBuscar = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFim = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicio = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlOrcamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdLicencas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdOrcamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDtpInicio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDtpFim = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnBuscar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbFiltro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCondultaCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAddProd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCodigoProd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtPreco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPorcentagemDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbDiaVencimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtPreco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDiaVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcgHistorico.SuspendLayout()
        CType(Me.cmbFiltro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdLicencas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtpInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtpFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCondultaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAddProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCodigoProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPorcentagemDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbDiaVencimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.Caption = "descricao"
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'valor_venda
        '
        Me.valor_venda.Caption = "valor_venda"
        Me.valor_venda.DisplayFormat.FormatString = "{0:c2}"
        Me.valor_venda.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor_venda.FieldName = "valor_venda"
        Me.valor_venda.Name = "valor_venda"
        Me.valor_venda.Visible = True
        Me.valor_venda.VisibleIndex = 1
        '
        'obs_produto
        '
        Me.obs_produto.Caption = "obs_produto"
        Me.obs_produto.FieldName = "obs_produto"
        Me.obs_produto.Name = "obs_produto"
        Me.obs_produto.Visible = True
        Me.obs_produto.VisibleIndex = 2
        '
        'excluido
        '
        Me.excluido.Caption = "excluido"
        Me.excluido.FieldName = "excluido"
        Me.excluido.Name = "excluido"
        Me.excluido.Visible = True
        Me.excluido.VisibleIndex = 4
        '
        'col_codigo
        '
        Me.col_codigo.Caption = "Código"
        Me.col_codigo.FieldName = "codigo"
        Me.col_codigo.Name = "col_codigo"
        Me.col_codigo.OptionsColumn.ShowCaption = True
        Me.col_codigo.Visible = True
        Me.col_codigo.VisibleIndex = 5
        '
        'habilitado
        '
        Me.habilitado.Caption = "habilitado"
        Me.habilitado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.habilitado.FieldName = "habilitado"
        Me.habilitado.Name = "habilitado"
        Me.habilitado.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.habilitado.Visible = True
        Me.habilitado.VisibleIndex = 3
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnFechar, Me.btnComprar, Me.btnExcluirOrcamento, Me.btnNovo})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 114)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnFechar.Id = 1
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnComprar
        '
        Me.btnComprar.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnComprar.Id = 2
        Me.btnComprar.ImageOptions.Image = CType(resources.GetObject("btnComprar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnComprar.ImageOptions.LargeImage = CType(resources.GetObject("btnComprar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnComprar.Name = "btnComprar"
        '
        'btnExcluirOrcamento
        '
        Me.btnExcluirOrcamento.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluirOrcamento.Id = 3
        Me.btnExcluirOrcamento.ImageOptions.Image = CType(resources.GetObject("btnExcluirOrcamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluirOrcamento.ImageOptions.LargeImage = CType(resources.GetObject("btnExcluirOrcamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExcluirOrcamento.Name = "btnExcluirOrcamento"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 4
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnComprar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 704)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnConsultaCliente)
        Me.lcBase.Controls.Add(Me.LabelControl1)
        Me.lcBase.Controls.Add(Me.lblManutencao)
        Me.lcBase.Controls.Add(Me.txtPreco)
        Me.lcBase.Controls.Add(Me.txtCodigoProd)
        Me.lcBase.Controls.Add(Me.btnAddProd)
        Me.lcBase.Controls.Add(Me.txtDescricaoProduto)
        Me.lcBase.Controls.Add(Me.txtPC)
        Me.lcBase.Controls.Add(Me.txtQtd)
        Me.lcBase.Controls.Add(Me.grdControlPedido)
        Me.lcBase.Controls.Add(Me.cmbDiaVencimento)
        Me.lcBase.Controls.Add(Me.txtObservacao)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.lblDesconto)
        Me.lcBase.Controls.Add(Me.lblPorcentagemDesconto)
        Me.lcBase.Controls.Add(Me.lblSubTotal)
        Me.lcBase.Controls.Add(Me.grdControlProduto)
        Me.lcBase.Controls.Add(Me.lblRazao)
        Me.lcBase.Controls.Add(Me.lblFantasia)
        Me.lcBase.Controls.Add(Me.txtCodigoCliente)
        Me.lcBase.Controls.Add(Me.lcgHistorico)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 114)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1063, 443, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 590)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnConsultaCliente
        '
        Me.btnConsultaCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultaCliente.ImageOptions.Image = CType(resources.GetObject("btnConsultaCliente.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsultaCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultaCliente.Location = New System.Drawing.Point(190, 77)
        Me.btnConsultaCliente.Name = "btnConsultaCliente"
        Me.btnConsultaCliente.Size = New System.Drawing.Size(40, 36)
        Me.btnConsultaCliente.TabIndex = 28
        Me.btnConsultaCliente.ToolTip = "Confirma"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(428, 470)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(556, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "* Licenças já existentes que não alteram o valor da manutenção."
        '
        'lblManutencao
        '
        Me.lblManutencao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblManutencao.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManutencao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblManutencao.Appearance.Options.UseBackColor = True
        Me.lblManutencao.Appearance.Options.UseFont = True
        Me.lblManutencao.Appearance.Options.UseForeColor = True
        Me.lblManutencao.Appearance.Options.UseTextOptions = True
        Me.lblManutencao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblManutencao.Location = New System.Drawing.Point(135, 546)
        Me.lblManutencao.Name = "lblManutencao"
        Me.lblManutencao.Size = New System.Drawing.Size(120, 20)
        Me.lblManutencao.TabIndex = 26
        Me.lblManutencao.Text = "0,00"
        '
        'txtPreco
        '
        Me.txtPreco.Enabled = False
        Me.txtPreco.Location = New System.Drawing.Point(750, 200)
        Me.txtPreco.MenuManager = Me.RibbonControl1
        Me.txtPreco.Name = "txtPreco"
        Me.txtPreco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPreco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPreco.Size = New System.Drawing.Size(60, 20)
        Me.txtPreco.TabIndex = 25
        '
        'txtCodigoProd
        '
        Me.txtCodigoProd.Enabled = False
        Me.txtCodigoProd.Location = New System.Drawing.Point(440, 200)
        Me.txtCodigoProd.MenuManager = Me.RibbonControl1
        Me.txtCodigoProd.Name = "txtCodigoProd"
        Me.txtCodigoProd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProd.Size = New System.Drawing.Size(46, 20)
        Me.txtCodigoProd.TabIndex = 24
        '
        'btnAddProd
        '
        Me.btnAddProd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddProd.ImageOptions.Image = CType(resources.GetObject("btnAddProd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddProd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAddProd.Location = New System.Drawing.Point(922, 184)
        Me.btnAddProd.Name = "btnAddProd"
        Me.btnAddProd.Size = New System.Drawing.Size(50, 36)
        Me.btnAddProd.TabIndex = 4
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(490, 200)
        Me.txtDescricaoProduto.MenuManager = Me.RibbonControl1
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Properties.ReadOnly = True
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(256, 20)
        Me.txtDescricaoProduto.TabIndex = 22
        '
        'txtPC
        '
        Me.txtPC.Location = New System.Drawing.Point(868, 200)
        Me.txtPC.MenuManager = Me.RibbonControl1
        Me.txtPC.Name = "txtPC"
        Me.txtPC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPC.Size = New System.Drawing.Size(50, 20)
        Me.txtPC.TabIndex = 3
        '
        'txtQtd
        '
        Me.txtQtd.Location = New System.Drawing.Point(814, 200)
        Me.txtQtd.MenuManager = Me.RibbonControl1
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Size = New System.Drawing.Size(50, 20)
        Me.txtQtd.TabIndex = 2
        '
        'grdControlPedido
        '
        Me.grdControlPedido.Location = New System.Drawing.Point(428, 252)
        Me.grdControlPedido.MainView = Me.grdViewPedido
        Me.grdControlPedido.MenuManager = Me.RibbonControl1
        Me.grdControlPedido.Name = "grdControlPedido"
        Me.grdControlPedido.Size = New System.Drawing.Size(556, 214)
        Me.grdControlPedido.TabIndex = 19
        Me.grdControlPedido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedido})
        '
        'grdViewPedido
        '
        Me.grdViewPedido.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewPedido.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdViewPedido.Appearance.SelectedRow.BackColor = System.Drawing.Color.Transparent
        Me.grdViewPedido.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdViewPedido.GridControl = Me.grdControlPedido
        Me.grdViewPedido.Name = "grdViewPedido"
        '
        'cmbDiaVencimento
        '
        Me.cmbDiaVencimento.Enabled = False
        Me.cmbDiaVencimento.Location = New System.Drawing.Point(24, 546)
        Me.cmbDiaVencimento.MenuManager = Me.RibbonControl1
        Me.cmbDiaVencimento.Name = "cmbDiaVencimento"
        Me.cmbDiaVencimento.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbDiaVencimento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbDiaVencimento.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.cmbDiaVencimento.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbDiaVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbDiaVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbDiaVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDiaVencimento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDiaVencimento.Size = New System.Drawing.Size(107, 20)
        Me.cmbDiaVencimento.TabIndex = 18
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(99, 117)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(873, 20)
        Me.txtObservacao.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.Options.UseBackColor = True
        Me.lblTotal.Appearance.Options.UseFont = True
        Me.lblTotal.Appearance.Options.UseForeColor = True
        Me.lblTotal.Appearance.Options.UseTextOptions = True
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(611, 546)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(373, 19)
        Me.lblTotal.TabIndex = 14
        Me.lblTotal.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDesconto.Appearance.Options.UseBackColor = True
        Me.lblDesconto.Appearance.Options.UseFont = True
        Me.lblDesconto.Appearance.Options.UseForeColor = True
        Me.lblDesconto.Appearance.Options.UseTextOptions = True
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.Location = New System.Drawing.Point(487, 546)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(120, 20)
        Me.lblDesconto.TabIndex = 13
        Me.lblDesconto.Text = "0,00"
        '
        'lblPorcentagemDesconto
        '
        Me.lblPorcentagemDesconto.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblPorcentagemDesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorcentagemDesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPorcentagemDesconto.Appearance.Options.UseBackColor = True
        Me.lblPorcentagemDesconto.Appearance.Options.UseFont = True
        Me.lblPorcentagemDesconto.Appearance.Options.UseForeColor = True
        Me.lblPorcentagemDesconto.Appearance.Options.UseTextOptions = True
        Me.lblPorcentagemDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPorcentagemDesconto.Location = New System.Drawing.Point(383, 546)
        Me.lblPorcentagemDesconto.Name = "lblPorcentagemDesconto"
        Me.lblPorcentagemDesconto.Size = New System.Drawing.Size(100, 20)
        Me.lblPorcentagemDesconto.TabIndex = 12
        Me.lblPorcentagemDesconto.Text = "0,00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSubTotal.Appearance.Options.UseBackColor = True
        Me.lblSubTotal.Appearance.Options.UseFont = True
        Me.lblSubTotal.Appearance.Options.UseForeColor = True
        Me.lblSubTotal.Appearance.Options.UseTextOptions = True
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.Location = New System.Drawing.Point(259, 546)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblSubTotal.TabIndex = 11
        Me.lblSubTotal.Text = "0,00"
        '
        'grdControlProduto
        '
        Me.grdControlProduto.Location = New System.Drawing.Point(24, 153)
        Me.grdControlProduto.MainView = Me.tvProdutos
        Me.grdControlProduto.MenuManager = Me.RibbonControl1
        Me.grdControlProduto.Name = "grdControlProduto"
        Me.grdControlProduto.Size = New System.Drawing.Size(400, 330)
        Me.grdControlProduto.TabIndex = 10
        Me.grdControlProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.valor_venda, Me.obs_produto, Me.habilitado, Me.excluido, Me.col_codigo})
        Me.tvProdutos.ColumnSet.CheckedColumn = Me.excluido
        Me.tvProdutos.GridControl = Me.grdControlProduto
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsList.DrawItemSeparators = DevExpress.XtraGrid.Views.Tile.DrawItemSeparatorsMode.None
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(506, 174)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition1)
        TableRowDefinition1.Length.Value = 21.0R
        TableRowDefinition2.Length.Value = 24.0R
        TableRowDefinition3.Length.Value = 43.0R
        TableRowDefinition4.Length.Value = 70.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition1)
        Me.tvProdutos.TileRows.Add(TableRowDefinition2)
        Me.tvProdutos.TileRows.Add(TableRowDefinition3)
        Me.tvProdutos.TileRows.Add(TableRowDefinition4)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.valor_venda
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 2
        TileViewItemElement2.Text = "valor_venda"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Column = Me.obs_produto
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 3
        TileViewItemElement3.Text = "obs_produto"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Column = Me.excluido
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "excluido"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.col_codigo
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "col_codigo"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement1)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement2)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement3)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement4)
        Me.tvProdutos.TileTemplate.Add(TileViewItemElement5)
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.Appearance.Options.UseBorderColor = True
        Me.lblRazao.Appearance.Options.UseFont = True
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(647, 93)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(325, 20)
        Me.lblRazao.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.Options.UseBorderColor = True
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(234, 93)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(409, 20)
        Me.lblFantasia.TabIndex = 5
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.Location = New System.Drawing.Point(36, 93)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(150, 20)
        Me.txtCodigoCliente.TabIndex = 0
        '
        'lcgHistorico
        '
        Me.lcgHistorico.Controls.Add(Me.cmbFiltro)
        Me.lcgHistorico.Controls.Add(Me.btnBuscar)
        Me.lcgHistorico.Controls.Add(Me.dtpFim)
        Me.lcgHistorico.Controls.Add(Me.dtpInicio)
        Me.lcgHistorico.Controls.Add(Me.grdControlOrcamento)
        Me.lcgHistorico.Controls.Add(Me.grdControlProdutoHistorico)
        Me.lcgHistorico.Location = New System.Drawing.Point(24, 46)
        Me.lcgHistorico.Name = "lcgHistorico"
        Me.lcgHistorico.Root = Me.Root
        Me.lcgHistorico.Size = New System.Drawing.Size(960, 437)
        Me.lcgHistorico.TabIndex = 16
        Me.lcgHistorico.Text = "LayoutControl1"
        '
        'cmbFiltro
        '
        Me.cmbFiltro.Location = New System.Drawing.Point(12, 28)
        Me.cmbFiltro.MenuManager = Me.RibbonControl1
        Me.cmbFiltro.Name = "cmbFiltro"
        Me.cmbFiltro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFiltro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFiltro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFiltro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFiltro.Size = New System.Drawing.Size(146, 20)
        Me.cmbFiltro.StyleController = Me.lcgHistorico
        Me.cmbFiltro.TabIndex = 10
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageOptions.Image = CType(resources.GetObject("btnBuscar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(386, 12)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(40, 40)
        Me.btnBuscar.StyleController = Me.lcgHistorico
        Me.btnBuscar.TabIndex = 9
        '
        'dtpFim
        '
        Me.dtpFim.EditValue = Nothing
        Me.dtpFim.Location = New System.Drawing.Point(274, 28)
        Me.dtpFim.MenuManager = Me.RibbonControl1
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFim.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFim.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFim.Properties.AutoHeight = False
        Me.dtpFim.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFim.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFim.Size = New System.Drawing.Size(108, 24)
        Me.dtpFim.StyleController = Me.lcgHistorico
        Me.dtpFim.TabIndex = 8
        '
        'dtpInicio
        '
        Me.dtpInicio.EditValue = Nothing
        Me.dtpInicio.Location = New System.Drawing.Point(162, 28)
        Me.dtpInicio.MenuManager = Me.RibbonControl1
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpInicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicio.Properties.AutoHeight = False
        Me.dtpInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Size = New System.Drawing.Size(108, 24)
        Me.dtpInicio.StyleController = Me.lcgHistorico
        Me.dtpInicio.TabIndex = 7
        '
        'grdControlOrcamento
        '
        Me.grdControlOrcamento.Location = New System.Drawing.Point(12, 72)
        Me.grdControlOrcamento.MainView = Me.grdViewOrcamento
        Me.grdControlOrcamento.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamento.Name = "grdControlOrcamento"
        Me.grdControlOrcamento.Size = New System.Drawing.Size(936, 166)
        Me.grdControlOrcamento.TabIndex = 5
        Me.grdControlOrcamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamento})
        '
        'grdViewOrcamento
        '
        Me.grdViewOrcamento.GridControl = Me.grdControlOrcamento
        Me.grdViewOrcamento.Name = "grdViewOrcamento"
        Me.grdViewOrcamento.OptionsView.ShowGroupPanel = False
        '
        'grdControlProdutoHistorico
        '
        Me.grdControlProdutoHistorico.Location = New System.Drawing.Point(12, 258)
        Me.grdControlProdutoHistorico.MainView = Me.grdViewProdutoHistorico
        Me.grdControlProdutoHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoHistorico.Name = "grdControlProdutoHistorico"
        Me.grdControlProdutoHistorico.Size = New System.Drawing.Size(936, 167)
        Me.grdControlProdutoHistorico.TabIndex = 4
        Me.grdControlProdutoHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoHistorico})
        '
        'grdViewProdutoHistorico
        '
        Me.grdViewProdutoHistorico.GridControl = Me.grdControlProdutoHistorico
        Me.grdViewProdutoHistorico.Name = "grdViewProdutoHistorico"
        Me.grdViewProdutoHistorico.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdLicencas, Me.lciGrdOrcamento, Me.lciDtpInicio, Me.lciDtpFim, Me.EmptySpaceItem1, Me.lciBtnBuscar, Me.lciCmbFiltro})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(960, 437)
        Me.Root.TextVisible = False
        '
        'lciGrdLicencas
        '
        Me.lciGrdLicencas.Control = Me.grdControlProdutoHistorico
        Me.lciGrdLicencas.Location = New System.Drawing.Point(0, 230)
        Me.lciGrdLicencas.Name = "lciGrdLicencas"
        Me.lciGrdLicencas.Size = New System.Drawing.Size(940, 187)
        Me.lciGrdLicencas.Text = "Produtos"
        Me.lciGrdLicencas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdLicencas.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciGrdOrcamento
        '
        Me.lciGrdOrcamento.Control = Me.grdControlOrcamento
        Me.lciGrdOrcamento.Location = New System.Drawing.Point(0, 44)
        Me.lciGrdOrcamento.Name = "lciGrdOrcamento"
        Me.lciGrdOrcamento.Size = New System.Drawing.Size(940, 186)
        Me.lciGrdOrcamento.Text = "Orçamentos"
        Me.lciGrdOrcamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdOrcamento.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciDtpInicio
        '
        Me.lciDtpInicio.Control = Me.dtpInicio
        Me.lciDtpInicio.Location = New System.Drawing.Point(150, 0)
        Me.lciDtpInicio.MaxSize = New System.Drawing.Size(0, 44)
        Me.lciDtpInicio.MinSize = New System.Drawing.Size(112, 44)
        Me.lciDtpInicio.Name = "lciDtpInicio"
        Me.lciDtpInicio.Size = New System.Drawing.Size(112, 44)
        Me.lciDtpInicio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDtpInicio.Text = "De:"
        Me.lciDtpInicio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDtpInicio.TextSize = New System.Drawing.Size(58, 13)
        '
        'lciDtpFim
        '
        Me.lciDtpFim.Control = Me.dtpFim
        Me.lciDtpFim.Location = New System.Drawing.Point(262, 0)
        Me.lciDtpFim.MaxSize = New System.Drawing.Size(0, 44)
        Me.lciDtpFim.MinSize = New System.Drawing.Size(112, 44)
        Me.lciDtpFim.Name = "lciDtpFim"
        Me.lciDtpFim.Size = New System.Drawing.Size(112, 44)
        Me.lciDtpFim.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDtpFim.Text = "Até:"
        Me.lciDtpFim.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDtpFim.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(418, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(522, 44)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnBuscar
        '
        Me.lciBtnBuscar.Control = Me.btnBuscar
        Me.lciBtnBuscar.Location = New System.Drawing.Point(374, 0)
        Me.lciBtnBuscar.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnBuscar.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnBuscar.Name = "lciBtnBuscar"
        Me.lciBtnBuscar.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnBuscar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBuscar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBuscar.TextVisible = False
        '
        'lciCmbFiltro
        '
        Me.lciCmbFiltro.Control = Me.cmbFiltro
        Me.lciCmbFiltro.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbFiltro.Name = "lciCmbFiltro"
        Me.lciCmbFiltro.Size = New System.Drawing.Size(150, 44)
        Me.lciCmbFiltro.Text = "Filtrar Por:"
        Me.lciCmbFiltro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbFiltro.TextSize = New System.Drawing.Size(58, 13)
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlGroup2})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 590)
        Me.lcgBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabLancamento
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 487)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabLancamento, Me.tabHistorico})
        '
        'tabLancamento
        '
        Me.tabLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdPedido, Me.LayoutControlItem1, Me.LayoutControlGroup1, Me.LayoutControlGroup3, Me.LayoutControlItem3})
        Me.tabLancamento.Location = New System.Drawing.Point(0, 0)
        Me.tabLancamento.Name = "tabLancamento"
        Me.tabLancamento.Size = New System.Drawing.Size(964, 441)
        Me.tabLancamento.Text = "Lançamento"
        '
        'lciGrdPedido
        '
        Me.lciGrdPedido.Control = Me.grdControlPedido
        Me.lciGrdPedido.Location = New System.Drawing.Point(404, 190)
        Me.lciGrdPedido.Name = "lciGrdPedido"
        Me.lciGrdPedido.Size = New System.Drawing.Size(560, 234)
        Me.lciGrdPedido.Text = "Contrair todos ( - );  Expandir todos ( + )  "
        Me.lciGrdPedido.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdPedido.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlProduto
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(404, 334)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigoCliente, Me.lciFantasia, Me.lciRazao, Me.lciTxtObservacao, Me.lciBtnCondultaCliente})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(964, 107)
        Me.LayoutControlGroup1.Text = "Dados do Cliente"
        '
        'lciCodigoCliente
        '
        Me.lciCodigoCliente.Control = Me.txtCodigoCliente
        Me.lciCodigoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoCliente.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciCodigoCliente.MinSize = New System.Drawing.Size(153, 40)
        Me.lciCodigoCliente.Name = "lciCodigoCliente"
        Me.lciCodigoCliente.Size = New System.Drawing.Size(154, 40)
        Me.lciCodigoCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoCliente.Text = "Código do Cliente (F2)"
        Me.lciCodigoCliente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoCliente.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciFantasia
        '
        Me.lciFantasia.Control = Me.lblFantasia
        Me.lciFantasia.Location = New System.Drawing.Point(198, 0)
        Me.lciFantasia.MinSize = New System.Drawing.Size(70, 17)
        Me.lciFantasia.Name = "lciFantasia"
        Me.lciFantasia.Size = New System.Drawing.Size(413, 40)
        Me.lciFantasia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasia.Text = "Fantasia"
        Me.lciFantasia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFantasia.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciRazao
        '
        Me.lciRazao.Control = Me.lblRazao
        Me.lciRazao.Location = New System.Drawing.Point(611, 0)
        Me.lciRazao.MinSize = New System.Drawing.Size(180, 17)
        Me.lciRazao.Name = "lciRazao"
        Me.lciRazao.Size = New System.Drawing.Size(329, 40)
        Me.lciRazao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRazao.Text = "Razão Social"
        Me.lciRazao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRazao.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciTxtObservacao
        '
        Me.lciTxtObservacao.Control = Me.txtObservacao
        Me.lciTxtObservacao.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtObservacao.Name = "lciTxtObservacao"
        Me.lciTxtObservacao.Size = New System.Drawing.Size(940, 24)
        Me.lciTxtObservacao.Text = "Observação"
        Me.lciTxtObservacao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciTxtObservacao.TextSize = New System.Drawing.Size(58, 13)
        Me.lciTxtObservacao.TextToControlDistance = 5
        '
        'lciBtnCondultaCliente
        '
        Me.lciBtnCondultaCliente.Control = Me.btnConsultaCliente
        Me.lciBtnCondultaCliente.Location = New System.Drawing.Point(154, 0)
        Me.lciBtnCondultaCliente.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnCondultaCliente.MinSize = New System.Drawing.Size(44, 29)
        Me.lciBtnCondultaCliente.Name = "lciBtnCondultaCliente"
        Me.lciBtnCondultaCliente.Size = New System.Drawing.Size(44, 40)
        Me.lciBtnCondultaCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCondultaCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCondultaCliente.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtDescricaoProduto, Me.lciTxtQtd, Me.lciTxtPc, Me.lciBtnAddProd, Me.lciTxtCodigoProd, Me.lciTxtPreco})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(404, 107)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(560, 83)
        Me.LayoutControlGroup3.Text = "Dados do Produto"
        '
        'lciTxtDescricaoProduto
        '
        Me.lciTxtDescricaoProduto.Control = Me.txtDescricaoProduto
        Me.lciTxtDescricaoProduto.Location = New System.Drawing.Point(50, 0)
        Me.lciTxtDescricaoProduto.Name = "lciTxtDescricaoProduto"
        Me.lciTxtDescricaoProduto.Size = New System.Drawing.Size(260, 40)
        Me.lciTxtDescricaoProduto.Text = "Produto"
        Me.lciTxtDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDescricaoProduto.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciTxtQtd
        '
        Me.lciTxtQtd.Control = Me.txtQtd
        Me.lciTxtQtd.Location = New System.Drawing.Point(374, 0)
        Me.lciTxtQtd.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciTxtQtd.MinSize = New System.Drawing.Size(54, 40)
        Me.lciTxtQtd.Name = "lciTxtQtd"
        Me.lciTxtQtd.Size = New System.Drawing.Size(54, 40)
        Me.lciTxtQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtQtd.Text = "QTD"
        Me.lciTxtQtd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtQtd.TextSize = New System.Drawing.Size(203, 13)
        Me.lciTxtQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtPc
        '
        Me.lciTxtPc.Control = Me.txtPC
        Me.lciTxtPc.Location = New System.Drawing.Point(428, 0)
        Me.lciTxtPc.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciTxtPc.MinSize = New System.Drawing.Size(54, 40)
        Me.lciTxtPc.Name = "lciTxtPc"
        Me.lciTxtPc.Size = New System.Drawing.Size(54, 40)
        Me.lciTxtPc.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPc.Text = "PC"
        Me.lciTxtPc.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPc.TextSize = New System.Drawing.Size(203, 13)
        Me.lciTxtPc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnAddProd
        '
        Me.lciBtnAddProd.Control = Me.btnAddProd
        Me.lciBtnAddProd.Location = New System.Drawing.Point(482, 0)
        Me.lciBtnAddProd.MaxSize = New System.Drawing.Size(54, 0)
        Me.lciBtnAddProd.MinSize = New System.Drawing.Size(54, 26)
        Me.lciBtnAddProd.Name = "lciBtnAddProd"
        Me.lciBtnAddProd.Size = New System.Drawing.Size(54, 40)
        Me.lciBtnAddProd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAddProd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAddProd.TextVisible = False
        Me.lciBtnAddProd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTxtCodigoProd
        '
        Me.lciTxtCodigoProd.Control = Me.txtCodigoProd
        Me.lciTxtCodigoProd.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCodigoProd.MaxSize = New System.Drawing.Size(50, 40)
        Me.lciTxtCodigoProd.MinSize = New System.Drawing.Size(50, 40)
        Me.lciTxtCodigoProd.Name = "lciTxtCodigoProd"
        Me.lciTxtCodigoProd.Size = New System.Drawing.Size(50, 40)
        Me.lciTxtCodigoProd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCodigoProd.Text = "Código"
        Me.lciTxtCodigoProd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCodigoProd.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciTxtPreco
        '
        Me.lciTxtPreco.Control = Me.txtPreco
        Me.lciTxtPreco.Location = New System.Drawing.Point(310, 0)
        Me.lciTxtPreco.MaxSize = New System.Drawing.Size(64, 40)
        Me.lciTxtPreco.MinSize = New System.Drawing.Size(64, 40)
        Me.lciTxtPreco.Name = "lciTxtPreco"
        Me.lciTxtPreco.Size = New System.Drawing.Size(64, 40)
        Me.lciTxtPreco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtPreco.Text = "Preço"
        Me.lciTxtPreco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtPreco.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(404, 424)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(371, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(560, 17)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'tabHistorico
        '
        Me.tabHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.tabHistorico.Location = New System.Drawing.Point(0, 0)
        Me.tabHistorico.Name = "tabHistorico"
        Me.tabHistorico.Size = New System.Drawing.Size(964, 441)
        Me.tabHistorico.Text = "Histórico"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lcgHistorico
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(964, 441)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSubTotal, Me.lciPorcentagemDesconto, Me.lciDesconto, Me.lciTotal, Me.lciCmbDiaVencimento, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 487)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(988, 83)
        Me.LayoutControlGroup2.Text = "Resumo da Compra"
        '
        'lciSubTotal
        '
        Me.lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubTotal.Control = Me.lblSubTotal
        Me.lciSubTotal.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciSubTotal.Location = New System.Drawing.Point(235, 0)
        Me.lciSubTotal.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciSubTotal.MinSize = New System.Drawing.Size(124, 39)
        Me.lciSubTotal.Name = "lciSubTotal"
        Me.lciSubTotal.Size = New System.Drawing.Size(124, 40)
        Me.lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTotal.Text = "Subtotal Lançado"
        Me.lciSubTotal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSubTotal.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciPorcentagemDesconto
        '
        Me.lciPorcentagemDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPorcentagemDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciPorcentagemDesconto.Control = Me.lblPorcentagemDesconto
        Me.lciPorcentagemDesconto.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciPorcentagemDesconto.Location = New System.Drawing.Point(359, 0)
        Me.lciPorcentagemDesconto.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciPorcentagemDesconto.MinSize = New System.Drawing.Size(104, 33)
        Me.lciPorcentagemDesconto.Name = "lciPorcentagemDesconto"
        Me.lciPorcentagemDesconto.Size = New System.Drawing.Size(104, 40)
        Me.lciPorcentagemDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPorcentagemDesconto.Text = "% Desconto"
        Me.lciPorcentagemDesconto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPorcentagemDesconto.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciDesconto
        '
        Me.lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDesconto.Control = Me.lblDesconto
        Me.lciDesconto.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciDesconto.Location = New System.Drawing.Point(463, 0)
        Me.lciDesconto.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDesconto.MinSize = New System.Drawing.Size(124, 40)
        Me.lciDesconto.Name = "lciDesconto"
        Me.lciDesconto.Size = New System.Drawing.Size(124, 40)
        Me.lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesconto.Text = "Desconto Lançado"
        Me.lciDesconto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDesconto.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciTotal.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(587, 0)
        Me.lciTotal.MaxSize = New System.Drawing.Size(0, 39)
        Me.lciTotal.MinSize = New System.Drawing.Size(111, 39)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Size = New System.Drawing.Size(377, 40)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "Total Manutenção"
        Me.lciTotal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTotal.TextSize = New System.Drawing.Size(203, 13)
        '
        'lciCmbDiaVencimento
        '
        Me.lciCmbDiaVencimento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCmbDiaVencimento.AppearanceItemCaption.Options.UseFont = True
        Me.lciCmbDiaVencimento.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciCmbDiaVencimento.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciCmbDiaVencimento.Control = Me.cmbDiaVencimento
        Me.lciCmbDiaVencimento.Enabled = False
        Me.lciCmbDiaVencimento.Location = New System.Drawing.Point(0, 0)
        Me.lciCmbDiaVencimento.MaxSize = New System.Drawing.Size(111, 40)
        Me.lciCmbDiaVencimento.MinSize = New System.Drawing.Size(111, 40)
        Me.lciCmbDiaVencimento.Name = "lciCmbDiaVencimento"
        Me.lciCmbDiaVencimento.Size = New System.Drawing.Size(111, 40)
        Me.lciCmbDiaVencimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbDiaVencimento.Text = "Dia Vencimento"
        Me.lciCmbDiaVencimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbDiaVencimento.TextSize = New System.Drawing.Size(203, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.lblManutencao
        Me.LayoutControlItem4.Location = New System.Drawing.Point(111, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(124, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(124, 1)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Manutenção Atual"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(203, 13)
        '
        'frm_compra_software_gw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.KeyPreview = True
        Me.Name = "frm_compra_software_gw"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compra de Software Gw"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtPreco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDiaVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcgHistorico.ResumeLayout(False)
        CType(Me.cmbFiltro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFim.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdLicencas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtpInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtpFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCondultaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAddProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCodigoProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPorcentagemDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbDiaVencimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
