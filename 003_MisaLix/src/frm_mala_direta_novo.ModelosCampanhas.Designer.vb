Partial Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mala_direta_novo))
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Dia"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtMes
        Me.LayoutControlItem11.CustomizationFormText = "Mês"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(920, 40)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Mês"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkComEmail
        Me.LayoutControlItem7.CustomizationFormText = " "
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = " "
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cboSexo
        Me.LayoutControlItem1.CustomizationFormText = "Sexo"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(154, 40)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(72, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(72, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(72, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Sexo"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSemPedido
        Me.LayoutControlItem8.CustomizationFormText = "Sem pedido à:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(226, 40)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Sem pedido à:"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciSomenteGw
        '
        Me.lciSomenteGw.Control = Me.chkSomenteGw
        Me.lciSomenteGw.CustomizationFormText = " "
        Me.lciSomenteGw.Location = New System.Drawing.Point(568, 40)
        Me.lciSomenteGw.MaxSize = New System.Drawing.Size(144, 40)
        Me.lciSomenteGw.MinSize = New System.Drawing.Size(144, 40)
        Me.lciSomenteGw.Name = "lciSomenteGw"
        Me.lciSomenteGw.Size = New System.Drawing.Size(144, 40)
        Me.lciSomenteGw.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSomenteGw.Text = " "
        Me.lciSomenteGw.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSomenteGw.TextSize = New System.Drawing.Size(162, 13)
        '
        'lciSemClienteRevenda
        '
        Me.lciSemClienteRevenda.BestFitWeight = 150100
        Me.lciSemClienteRevenda.Control = Me.chkSemClienteRevenda
        Me.lciSemClienteRevenda.ControlAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.lciSemClienteRevenda.Location = New System.Drawing.Point(712, 40)
        Me.lciSemClienteRevenda.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciSemClienteRevenda.MinSize = New System.Drawing.Size(154, 23)
        Me.lciSemClienteRevenda.Name = "lciSemClienteRevenda"
        Me.lciSemClienteRevenda.Size = New System.Drawing.Size(154, 40)
        Me.lciSemClienteRevenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSemClienteRevenda.Text = " "
        Me.lciSemClienteRevenda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSemClienteRevenda.TextSize = New System.Drawing.Size(162, 13)
        Me.lciSemClienteRevenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcgFiltroSistema
        '
        Me.lcgFiltroSistema.Location = New System.Drawing.Point(0, 0)
        Me.lcgFiltroSistema.Name = "lcgFiltroSistema"
        Me.lcgFiltroSistema.Size = New System.Drawing.Size(974, 80)
        Me.lcgFiltroSistema.Text = "Filtro Sistema"
        Me.lcgFiltroSistema.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'abaModeloEmail
        '
        Me.abaModeloEmail.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaModeloEmail.Appearance.HeaderActive.Options.UseFont = True
        Me.abaModeloEmail.Controls.Add(Me.LayoutControl2)
        Me.abaModeloEmail.ImageOptions.Image = CType(resources.GetObject("abaModeloEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.abaModeloEmail.Name = "abaModeloEmail"
        Me.abaModeloEmail.Size = New System.Drawing.Size(1002, 492)
        Me.abaModeloEmail.Text = "Modelos de Email"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomization = False
        Me.LayoutControl2.Controls.Add(Me.lblNumeroModelo)
        Me.LayoutControl2.Controls.Add(Me.btnHiperLink)
        Me.LayoutControl2.Controls.Add(Me.btnSalvarImagem)
        Me.LayoutControl2.Controls.Add(Me.btnAbrirImagem)
        Me.LayoutControl2.Controls.Add(Me.grdControlBiblioteca)
        Me.LayoutControl2.Controls.Add(Me.txtNomeImagemProvedor)
        Me.LayoutControl2.Controls.Add(Me.pctImagemBiblioteca)
        Me.LayoutControl2.Controls.Add(Me.btnVisualizarDoc)
        Me.LayoutControl2.Controls.Add(Me.btnExcluirDoc)
        Me.LayoutControl2.Controls.Add(Me.btnSalvaDoc)
        Me.LayoutControl2.Controls.Add(Me.btnNovoDoc)
        Me.LayoutControl2.Controls.Add(Me.grdControlModelos)
        Me.LayoutControl2.Controls.Add(Me.txtEmailBase)
        Me.LayoutControl2.Controls.Add(Me.txtNomeModeloEmail)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 433, 250, 350)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 492)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'lblNumeroModelo
        '
        Me.lblNumeroModelo.Location = New System.Drawing.Point(9, 47)
        Me.lblNumeroModelo.Name = "lblNumeroModelo"
        Me.lblNumeroModelo.Size = New System.Drawing.Size(66, 20)
        Me.lblNumeroModelo.TabIndex = 17
        '
        'btnHiperLink
        '
        Me.btnHiperLink.ImageOptions.Image = CType(resources.GetObject("btnHiperLink.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHiperLink.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnHiperLink.Location = New System.Drawing.Point(185, 71)
        Me.btnHiperLink.Name = "btnHiperLink"
        Me.btnHiperLink.Size = New System.Drawing.Size(40, 30)
        Me.btnHiperLink.TabIndex = 16
        '
        'btnSalvarImagem
        '
        Me.btnSalvarImagem.ImageOptions.Image = CType(resources.GetObject("btnSalvarImagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvarImagem.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSalvarImagem.Location = New System.Drawing.Point(53, 155)
        Me.btnSalvarImagem.Name = "btnSalvarImagem"
        Me.btnSalvarImagem.Size = New System.Drawing.Size(276, 30)
        Me.btnSalvarImagem.TabIndex = 15
        Me.btnSalvarImagem.Text = "SimpleButton2"
        '
        'btnAbrirImagem
        '
        Me.btnAbrirImagem.ImageOptions.Image = CType(resources.GetObject("btnAbrirImagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAbrirImagem.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAbrirImagem.Location = New System.Drawing.Point(9, 155)
        Me.btnAbrirImagem.Name = "btnAbrirImagem"
        Me.btnAbrirImagem.Size = New System.Drawing.Size(40, 30)
        Me.btnAbrirImagem.TabIndex = 14
        Me.btnAbrirImagem.Text = "SimpleButton1"
        Me.btnAbrirImagem.ToolTip = "Abrir Imagem"
        '
        'grdControlBiblioteca
        '
        Me.grdControlBiblioteca.Location = New System.Drawing.Point(9, 245)
        Me.grdControlBiblioteca.MainView = Me.grdViewBiblioteca
        Me.grdControlBiblioteca.MenuManager = Me.RibbonControl1
        Me.grdControlBiblioteca.Name = "grdControlBiblioteca"
        Me.grdControlBiblioteca.Size = New System.Drawing.Size(320, 238)
        Me.grdControlBiblioteca.TabIndex = 13
        Me.grdControlBiblioteca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBiblioteca})
        '
        'grdViewBiblioteca
        '
        Me.grdViewBiblioteca.GridControl = Me.grdControlBiblioteca
        Me.grdViewBiblioteca.Name = "grdViewBiblioteca"
        '
        'txtNomeImagemProvedor
        '
        Me.txtNomeImagemProvedor.Location = New System.Drawing.Point(9, 205)
        Me.txtNomeImagemProvedor.MenuManager = Me.RibbonControl1
        Me.txtNomeImagemProvedor.Name = "txtNomeImagemProvedor"
        Me.txtNomeImagemProvedor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeImagemProvedor.Properties.Appearance.Options.UseFont = True
        Me.txtNomeImagemProvedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeImagemProvedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeImagemProvedor.Size = New System.Drawing.Size(320, 20)
        Me.txtNomeImagemProvedor.TabIndex = 12
        '
        'pctImagemBiblioteca
        '
        Me.pctImagemBiblioteca.Location = New System.Drawing.Point(9, 31)
        Me.pctImagemBiblioteca.MenuManager = Me.RibbonControl1
        Me.pctImagemBiblioteca.Name = "pctImagemBiblioteca"
        Me.pctImagemBiblioteca.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pctImagemBiblioteca.Size = New System.Drawing.Size(320, 120)
        Me.pctImagemBiblioteca.TabIndex = 11
        '
        'btnVisualizarDoc
        '
        Me.btnVisualizarDoc.ImageOptions.Image = CType(resources.GetObject("btnVisualizarDoc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVisualizarDoc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnVisualizarDoc.Location = New System.Drawing.Point(141, 71)
        Me.btnVisualizarDoc.Name = "btnVisualizarDoc"
        Me.btnVisualizarDoc.Size = New System.Drawing.Size(40, 30)
        Me.btnVisualizarDoc.TabIndex = 10
        Me.btnVisualizarDoc.Text = "SimpleButton1"
        Me.btnVisualizarDoc.ToolTip = "Visualizar Documento"
        '
        'btnExcluirDoc
        '
        Me.btnExcluirDoc.ImageOptions.Image = CType(resources.GetObject("btnExcluirDoc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluirDoc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExcluirDoc.Location = New System.Drawing.Point(97, 71)
        Me.btnExcluirDoc.Name = "btnExcluirDoc"
        Me.btnExcluirDoc.Size = New System.Drawing.Size(40, 30)
        Me.btnExcluirDoc.TabIndex = 9
        Me.btnExcluirDoc.Text = "SimpleButton1"
        Me.btnExcluirDoc.ToolTip = "Excluir Documento"
        '
        'btnSalvaDoc
        '
        Me.btnSalvaDoc.ImageOptions.Image = CType(resources.GetObject("btnSalvaDoc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvaDoc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSalvaDoc.Location = New System.Drawing.Point(53, 71)
        Me.btnSalvaDoc.Name = "btnSalvaDoc"
        Me.btnSalvaDoc.Size = New System.Drawing.Size(40, 30)
        Me.btnSalvaDoc.TabIndex = 8
        Me.btnSalvaDoc.ToolTip = "Salvar Documento"
        '
        'btnNovoDoc
        '
        Me.btnNovoDoc.ImageOptions.Image = CType(resources.GetObject("btnNovoDoc.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovoDoc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNovoDoc.Location = New System.Drawing.Point(9, 71)
        Me.btnNovoDoc.Name = "btnNovoDoc"
        Me.btnNovoDoc.Size = New System.Drawing.Size(40, 30)
        Me.btnNovoDoc.TabIndex = 7
        Me.btnNovoDoc.Text = "SimpleButton1"
        Me.btnNovoDoc.ToolTip = "Novo Documento"
        '
        'grdControlModelos
        '
        GridLevelNode7.RelationName = "Level1"
        Me.grdControlModelos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        Me.grdControlModelos.Location = New System.Drawing.Point(9, 121)
        Me.grdControlModelos.MainView = Me.grdViewModelos
        Me.grdControlModelos.MenuManager = Me.RibbonControl1
        Me.grdControlModelos.Name = "grdControlModelos"
        Me.grdControlModelos.Size = New System.Drawing.Size(320, 362)
        Me.grdControlModelos.TabIndex = 6
        Me.grdControlModelos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewModelos})
        '
        'grdViewModelos
        '
        Me.grdViewModelos.GridControl = Me.grdControlModelos
        Me.grdViewModelos.Name = "grdViewModelos"
        '
        'txtNomeModeloEmail
        '
        Me.txtNomeModeloEmail.Location = New System.Drawing.Point(79, 47)
        Me.txtNomeModeloEmail.MenuManager = Me.RibbonControl1
        Me.txtNomeModeloEmail.Name = "txtNomeModeloEmail"
        Me.txtNomeModeloEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeModeloEmail.Properties.Appearance.Options.UseFont = True
        Me.txtNomeModeloEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeModeloEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeModeloEmail.Size = New System.Drawing.Size(250, 20)
        Me.txtNomeModeloEmail.TabIndex = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.TabbedControlGroup1})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 492)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtEmailBase
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(334, 0)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(664, 488)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.TabbedControlGroup1.SelectedTabPage = Me.grupoModelosEmail
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(334, 488)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grupoModelosEmail, Me.LayoutControlGroup5})
        '
        'grupoModelosEmail
        '
        Me.grupoModelosEmail.CustomizationFormText = "Modelos de Email"
        Me.grupoModelosEmail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem52, Me.lciIdModelo})
        Me.grupoModelosEmail.Location = New System.Drawing.Point(0, 0)
        Me.grupoModelosEmail.Name = "grupoModelosEmail"
        Me.grupoModelosEmail.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.grupoModelosEmail.Size = New System.Drawing.Size(324, 456)
        Me.grupoModelosEmail.Text = "Modelos de Email"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtNomeModeloEmail
        Me.LayoutControlItem21.CustomizationFormText = "Título Modelo Email"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(70, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(254, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(254, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(254, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Título Modelo Email"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.grdControlModelos
        Me.LayoutControlItem22.CustomizationFormText = "Modelos Cadastrados"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(324, 382)
        Me.LayoutControlItem22.Text = "Duplo Clck - Carrega Modelo"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnNovoDoc
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnSalvaDoc
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem24.Location = New System.Drawing.Point(44, 40)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnExcluirDoc
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(88, 40)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnVisualizarDoc
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(132, 40)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.btnHiperLink
        Me.LayoutControlItem52.Location = New System.Drawing.Point(176, 40)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(148, 34)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'lciIdModelo
        '
        Me.lciIdModelo.Control = Me.lblNumeroModelo
        Me.lciIdModelo.Location = New System.Drawing.Point(0, 0)
        Me.lciIdModelo.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciIdModelo.MinSize = New System.Drawing.Size(70, 33)
        Me.lciIdModelo.Name = "lciIdModelo"
        Me.lciIdModelo.Size = New System.Drawing.Size(70, 40)
        Me.lciIdModelo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciIdModelo.Text = " "
        Me.lciIdModelo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciIdModelo.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Biblioteca de Imagens"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(324, 456)
        Me.LayoutControlGroup5.Text = "Biblioteca de Imagens"
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.pctImagemBiblioteca
        Me.LayoutControlItem27.CustomizationFormText = "Imagem"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 124)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(190, 124)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(324, 124)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Imagem"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtNomeImagemProvedor
        Me.LayoutControlItem28.CustomizationFormText = "Nome da Imagem"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(190, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(324, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Nome da Imagem"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.grdControlBiblioteca
        Me.LayoutControlItem29.CustomizationFormText = "Biblioteca (Del=Exclui a imagem)"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(190, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(324, 258)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Duplo Click-Carrega / Del=Exclui a imagem"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnAbrirImagem
        Me.LayoutControlItem30.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btnSalvarImagem
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem31.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem31.Location = New System.Drawing.Point(44, 124)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(280, 34)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'abaCampanhas
        '
        Me.abaCampanhas.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaCampanhas.Appearance.HeaderActive.Options.UseFont = True
        Me.abaCampanhas.Controls.Add(Me.LayoutControl3)
        Me.abaCampanhas.ImageOptions.Image = CType(resources.GetObject("abaCampanhas.ImageOptions.Image"), System.Drawing.Image)
        Me.abaCampanhas.Name = "abaCampanhas"
        Me.abaCampanhas.Size = New System.Drawing.Size(1002, 492)
        Me.abaCampanhas.Text = "Campanhas"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomization = False
        Me.LayoutControl3.Controls.Add(Me.grdControlListagem)
        Me.LayoutControl3.Controls.Add(Me.grdControlResultado)
        Me.LayoutControl3.Controls.Add(Me.btnProcura)
        Me.LayoutControl3.Controls.Add(Me.txtCriterio)
        Me.LayoutControl3.Controls.Add(Me.dtpFinal)
        Me.LayoutControl3.Controls.Add(Me.dtpInicial)
        Me.LayoutControl3.Controls.Add(Me.cboOpcaoProcura)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup7
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 492)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlListagem
        '
        Me.grdControlListagem.Location = New System.Drawing.Point(4, 256)
        Me.grdControlListagem.MainView = Me.grdViewListagem
        Me.grdControlListagem.MenuManager = Me.RibbonControl1
        Me.grdControlListagem.Name = "grdControlListagem"
        Me.grdControlListagem.Size = New System.Drawing.Size(994, 232)
        Me.grdControlListagem.TabIndex = 10
        Me.grdControlListagem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListagem})
        '
        'grdViewListagem
        '
        Me.grdViewListagem.GridControl = Me.grdControlListagem
        Me.grdViewListagem.Name = "grdViewListagem"
        '
        'grdControlResultado
        '
        Me.grdControlResultado.Location = New System.Drawing.Point(4, 60)
        Me.grdControlResultado.MainView = Me.grdViewResultado
        Me.grdControlResultado.MenuManager = Me.RibbonControl1
        Me.grdControlResultado.Name = "grdControlResultado"
        Me.grdControlResultado.Size = New System.Drawing.Size(994, 176)
        Me.grdControlResultado.TabIndex = 9
        Me.grdControlResultado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResultado})
        '
        'grdViewResultado
        '
        Me.grdViewResultado.GridControl = Me.grdControlResultado
        Me.grdViewResultado.Name = "grdViewResultado"
        '
        'btnProcura
        '
        Me.btnProcura.ImageOptions.Image = CType(resources.GetObject("btnProcura.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProcura.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnProcura.Location = New System.Drawing.Point(958, 4)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.Size = New System.Drawing.Size(40, 35)
        Me.btnProcura.TabIndex = 8
        Me.btnProcura.Text = "SimpleButton1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(356, 20)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(598, 20)
        Me.txtCriterio.TabIndex = 7
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2017, 10, 30, 10, 30, 59, 841)
        Me.dtpFinal.Location = New System.Drawing.Point(252, 20)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(100, 20)
        Me.dtpFinal.TabIndex = 6
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2017, 10, 30, 10, 30, 59, 841)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(148, 20)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicial.TabIndex = 5
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(4, 20)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(140, 20)
        Me.cboOpcaoProcura.TabIndex = 4
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem42, Me.lciDataInicial, Me.lciDataFinal, Me.lciCriterio, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem48})
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 492)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem42.CustomizationFormText = "Opção Procura"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.Text = "Opção Procura"
        Me.LayoutControlItem42.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(144, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(106, 13)

    End Sub

End Class
