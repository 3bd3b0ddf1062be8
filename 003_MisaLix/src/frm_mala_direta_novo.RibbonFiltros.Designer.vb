Partial Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mala_direta_novo))
        Me.MergeTableCellsItem1.Name = "MergeTableCellsItem1"
        Me.ShowSplitTableCellsForm1.Id = 52
        Me.ShowSplitTableCellsForm1.Name = "ShowSplitTableCellsForm1"
        Me.SplitTableItem1.Id = 53
        Me.SplitTableItem1.Name = "SplitTableItem1"
        Me.ToggleTableAutoFitItem1.Id = 54
        Me.ToggleTableAutoFitItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitContentsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitWindowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableFixedColumnWidthItem1)})
        Me.ToggleTableAutoFitItem1.Name = "ToggleTableAutoFitItem1"
        Me.ToggleTableAutoFitContentsItem1.Id = 55
        Me.ToggleTableAutoFitContentsItem1.Name = "ToggleTableAutoFitContentsItem1"
        Me.ToggleTableAutoFitWindowItem1.Id = 56
        Me.ToggleTableAutoFitWindowItem1.Name = "ToggleTableAutoFitWindowItem1"
        Me.ToggleTableFixedColumnWidthItem1.Id = 57
        Me.ToggleTableFixedColumnWidthItem1.Name = "ToggleTableFixedColumnWidthItem1"
        Me.ToggleTableCellsTopLeftAlignmentItem1.Id = 58
        Me.ToggleTableCellsTopLeftAlignmentItem1.Name = "ToggleTableCellsTopLeftAlignmentItem1"
        Me.ToggleTableCellsMiddleLeftAlignmentItem1.Id = 59
        Me.ToggleTableCellsMiddleLeftAlignmentItem1.Name = "ToggleTableCellsMiddleLeftAlignmentItem1"
        Me.ToggleTableCellsBottomLeftAlignmentItem1.Id = 60
        Me.ToggleTableCellsBottomLeftAlignmentItem1.Name = "ToggleTableCellsBottomLeftAlignmentItem1"
        Me.ToggleTableCellsTopCenterAlignmentItem1.Id = 61
        Me.ToggleTableCellsTopCenterAlignmentItem1.Name = "ToggleTableCellsTopCenterAlignmentItem1"
        Me.ToggleTableCellsMiddleCenterAlignmentItem1.Id = 62
        Me.ToggleTableCellsMiddleCenterAlignmentItem1.Name = "ToggleTableCellsMiddleCenterAlignmentItem1"
        Me.ToggleTableCellsBottomCenterAlignmentItem1.Id = 63
        Me.ToggleTableCellsBottomCenterAlignmentItem1.Name = "ToggleTableCellsBottomCenterAlignmentItem1"
        Me.ToggleTableCellsTopRightAlignmentItem1.Id = 64
        Me.ToggleTableCellsTopRightAlignmentItem1.Name = "ToggleTableCellsTopRightAlignmentItem1"
        Me.ToggleTableCellsMiddleRightAlignmentItem1.Id = 65
        Me.ToggleTableCellsMiddleRightAlignmentItem1.Name = "ToggleTableCellsMiddleRightAlignmentItem1"
        Me.ToggleTableCellsBottomRightAlignmentItem1.Id = 66
        Me.ToggleTableCellsBottomRightAlignmentItem1.Name = "ToggleTableCellsBottomRightAlignmentItem1"
        Me.ShowTableOptionsFormItem1.Id = 67
        Me.ShowTableOptionsFormItem1.Name = "ShowTableOptionsFormItem1"
        Me.InsertPageBreakItem1.Id = 68
        Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
        Me.InsertTableItem1.Id = 69
        Me.InsertTableItem1.Name = "InsertTableItem1"
        Me.InsertPictureItem1.Id = 70
        Me.InsertPictureItem1.Name = "InsertPictureItem1"
        Me.InsertFloatingPictureItem1.Id = 71
        Me.InsertFloatingPictureItem1.Name = "InsertFloatingPictureItem1"
        Me.InsertBookmarkItem1.Id = 72
        Me.InsertBookmarkItem1.Name = "InsertBookmarkItem1"
        Me.InsertHyperlinkItem1.Id = 73
        Me.InsertHyperlinkItem1.Name = "InsertHyperlinkItem1"
        Me.EditPageHeaderItem1.Id = 74
        Me.EditPageHeaderItem1.Name = "EditPageHeaderItem1"
        Me.EditPageFooterItem1.Id = 75
        Me.EditPageFooterItem1.Name = "EditPageFooterItem1"
        Me.InsertPageNumberItem1.Id = 76
        Me.InsertPageNumberItem1.Name = "InsertPageNumberItem1"
        Me.InsertPageCountItem1.Id = 77
        Me.InsertPageCountItem1.Name = "InsertPageCountItem1"
        Me.InsertTextBoxItem1.Id = 78
        Me.InsertTextBoxItem1.Name = "InsertTextBoxItem1"
        Me.InsertSymbolItem1.Id = 79
        Me.InsertSymbolItem1.Name = "InsertSymbolItem1"
        Me.BarHeaderItem1.Caption = "BarHeaderItem1"
        Me.BarHeaderItem1.Id = 80
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        Me.lblStatusEnvioEmail.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblStatusEnvioEmail.Id = 81
        Me.lblStatusEnvioEmail.ImageOptions.Image = CType(resources.GetObject("lblStatusEnvioEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.lblStatusEnvioEmail.ImageOptions.LargeImage = CType(resources.GetObject("lblStatusEnvioEmail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblStatusEnvioEmail.Name = "lblStatusEnvioEmail"
        Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'TableToolsRibbonPageCategory1
        '
        Me.TableToolsRibbonPageCategory1.Color = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.TableToolsRibbonPageCategory1.Control = Me.txtEmailBase
        Me.TableToolsRibbonPageCategory1.Name = "TableToolsRibbonPageCategory1"
        Me.TableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.grupoDesenho, Me.grupoLayout})
        '
        'grupoDesenho
        '
        Me.grupoDesenho.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableStyleOptionsRibbonPageGroup1, Me.TableStylesRibbonPageGroup1, Me.TableDrawBordersRibbonPageGroup1})
        Me.grupoDesenho.Name = "grupoDesenho"
        '
        'TableStyleOptionsRibbonPageGroup1
        '
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleFirstRowItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleLastRowItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleBandedRowsItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleFirstColumnItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleLastColumnItem1)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.ToggleBandedColumnItem1)
        Me.TableStyleOptionsRibbonPageGroup1.Name = "TableStyleOptionsRibbonPageGroup1"
        '
        'TableStylesRibbonPageGroup1
        '
        Me.TableStylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChangeTableStyleItem1)
        Me.TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        '
        'TableDrawBordersRibbonPageGroup1
        '
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineStyleItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderLineWeightItem1)
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBorderColorItem1, "C")
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableBordersItem1, "B")
        Me.TableDrawBordersRibbonPageGroup1.ItemLinks.Add(Me.ChangeTableCellsShadingItem1, "H")
        Me.TableDrawBordersRibbonPageGroup1.Name = "TableDrawBordersRibbonPageGroup1"
        '
        'grupoLayout
        '
        Me.grupoLayout.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableTableRibbonPageGroup1, Me.TableRowsAndColumnsRibbonPageGroup1, Me.TableMergeRibbonPageGroup1, Me.TableCellSizeRibbonPageGroup1, Me.TableAlignmentRibbonPageGroup1})
        Me.grupoLayout.Name = "grupoLayout"
        '
        'TableTableRibbonPageGroup1
        '
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.SelectTableElementsItem1, "K")
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ToggleShowTableGridLinesItem1, "TG")
        Me.TableTableRibbonPageGroup1.ItemLinks.Add(Me.ShowTablePropertiesFormItem1, "O")
        Me.TableTableRibbonPageGroup1.Name = "TableTableRibbonPageGroup1"
        '
        'TableRowsAndColumnsRibbonPageGroup1
        '
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.DeleteTableElementsItem1, "D")
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowAboveItem1, "A")
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableRowBelowItem1, "E")
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToLeftItem1, "L")
        Me.TableRowsAndColumnsRibbonPageGroup1.ItemLinks.Add(Me.InsertTableColumnToRightItem1, "R")
        Me.TableRowsAndColumnsRibbonPageGroup1.Name = "TableRowsAndColumnsRibbonPageGroup1"
        '
        'TableMergeRibbonPageGroup1
        '
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.MergeTableCellsItem1, "M")
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.ShowSplitTableCellsForm1, "P")
        Me.TableMergeRibbonPageGroup1.ItemLinks.Add(Me.SplitTableItem1, "Q")
        Me.TableMergeRibbonPageGroup1.Name = "TableMergeRibbonPageGroup1"
        '
        'TableCellSizeRibbonPageGroup1
        '
        Me.TableCellSizeRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableAutoFitItem1, "F")
        Me.TableCellSizeRibbonPageGroup1.Name = "TableCellSizeRibbonPageGroup1"
        '
        'TableAlignmentRibbonPageGroup1
        '
        Me.TableAlignmentRibbonPageGroup1.ImageOptions.Image = CType(resources.GetObject("TableAlignmentRibbonPageGroup1.ImageOptions.Image"), System.Drawing.Image)
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopLeftAlignmentItem1, "TL")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem1, "CL")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomLeftAlignmentItem1, "BL")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopCenterAlignmentItem1, "TC")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem1, "CC")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomCenterAlignmentItem1, "BC")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsTopRightAlignmentItem1, "TR")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsMiddleRightAlignmentItem1, "CR")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ToggleTableCellsBottomRightAlignmentItem1, "BR")
        Me.TableAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ShowTableOptionsFormItem1, "N")
        Me.TableAlignmentRibbonPageGroup1.Name = "TableAlignmentRibbonPageGroup1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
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
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnRealizaFiltro)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnGravaGrupo)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'grupoInserir
        '
        Me.grupoInserir.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PagesRibbonPageGroup1, Me.TablesRibbonPageGroup1, Me.IllustrationsRibbonPageGroup1, Me.LinksRibbonPageGroup1, Me.HeaderFooterRibbonPageGroup1, Me.TextRibbonPageGroup1, Me.SymbolsRibbonPageGroup1})
        Me.grupoInserir.Name = "grupoInserir"
        '
        'PagesRibbonPageGroup1
        '
        Me.PagesRibbonPageGroup1.ItemLinks.Add(Me.InsertPageBreakItem1, "B")
        Me.PagesRibbonPageGroup1.Name = "PagesRibbonPageGroup1"
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.InsertTableItem1, "T")
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertPictureItem1, "P")
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.InsertFloatingPictureItem1)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        Me.IllustrationsRibbonPageGroup1.Visible = False
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertBookmarkItem1, "K")
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.InsertHyperlinkItem1, "I")
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        '
        'HeaderFooterRibbonPageGroup1
        '
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.EditPageHeaderItem1, "H")
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.EditPageFooterItem1, "O")
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.InsertPageNumberItem1, "NU")
        Me.HeaderFooterRibbonPageGroup1.ItemLinks.Add(Me.InsertPageCountItem1)
        Me.HeaderFooterRibbonPageGroup1.Name = "HeaderFooterRibbonPageGroup1"
        Me.HeaderFooterRibbonPageGroup1.Visible = False
        '
        'TextRibbonPageGroup1
        '
        Me.TextRibbonPageGroup1.ImageOptions.Image = CType(resources.GetObject("TextRibbonPageGroup1.ImageOptions.Image"), System.Drawing.Image)
        Me.TextRibbonPageGroup1.ItemLinks.Add(Me.InsertTextBoxItem1, "X")
        Me.TextRibbonPageGroup1.Name = "TextRibbonPageGroup1"
        '
        'SymbolsRibbonPageGroup1
        '
        Me.SymbolsRibbonPageGroup1.ItemLinks.Add(Me.InsertSymbolItem1, "U")
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1, False, "", "", True)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem3)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarHeaderItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusEnvioEmail)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'tabGeral
        '
        Me.tabGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGeral.Location = New System.Drawing.Point(0, 114)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.abaFiltroGrupos
        Me.tabGeral.Size = New System.Drawing.Size(1008, 523)
        Me.tabGeral.TabIndex = 2
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.abaFiltroGrupos, Me.abaModeloEmail, Me.abaCampanhas})
        '
        'abaFiltroGrupos
        '
        Me.abaFiltroGrupos.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaFiltroGrupos.Appearance.HeaderActive.Options.UseFont = True
        Me.abaFiltroGrupos.Controls.Add(Me.LayoutControl1)
        Me.abaFiltroGrupos.ImageOptions.Image = CType(resources.GetObject("abaFiltroGrupos.ImageOptions.Image"), System.Drawing.Image)
        Me.abaFiltroGrupos.Name = "abaFiltroGrupos"
        Me.abaFiltroGrupos.Size = New System.Drawing.Size(1002, 492)
        Me.abaFiltroGrupos.Text = "Filtro/Grupos"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkSemClienteRevenda)
        Me.LayoutControl1.Controls.Add(Me.chkSomenteGw)
        Me.LayoutControl1.Controls.Add(Me.grdControlClientes)
        Me.LayoutControl1.Controls.Add(Me.txtMes)
        Me.LayoutControl1.Controls.Add(Me.txtDia)
        Me.LayoutControl1.Controls.Add(Me.txtObs)
        Me.LayoutControl1.Controls.Add(Me.txtSemPedido)
        Me.LayoutControl1.Controls.Add(Me.chkComEmail)
        Me.LayoutControl1.Controls.Add(Me.cboEstado)
        Me.LayoutControl1.Controls.Add(Me.cboSexo)
        Me.LayoutControl1.Controls.Add(Me.txtCep)
        Me.LayoutControl1.Controls.Add(Me.txtBairro)
        Me.LayoutControl1.Controls.Add(Me.txtCidade)
        Me.LayoutControl1.Controls.Add(Me.txtEndereco)
        Me.LayoutControl1.Controls.Add(Me.grdControlGrupos)
        Me.LayoutControl1.Controls.Add(Me.txtNomeGrupo)
        Me.LayoutControl1.Controls.Add(Me.btnGravarEmail)
        Me.LayoutControl1.Controls.Add(Me.btnEmailTeste)
        Me.LayoutControl1.Controls.Add(Me.chkRequerAutenticacao)
        Me.LayoutControl1.Controls.Add(Me.txtSenhaEmail)
        Me.LayoutControl1.Controls.Add(Me.txtPortaSmtp)
        Me.LayoutControl1.Controls.Add(Me.txtsmtp)
        Me.LayoutControl1.Controls.Add(Me.txtRemetente)
        Me.LayoutControl1.Controls.Add(Me.btnEmailEnvio)
        Me.LayoutControl1.Controls.Add(Me.cboModeloCadastrados)
        Me.LayoutControl1.Controls.Add(Me.txtAssuntoEmail)
        Me.LayoutControl1.Controls.Add(Me.chkNumeroEndereco)
        Me.LayoutControl1.Controls.Add(Me.cboAlinhamentoEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkCidadeEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkBairroEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkComplementoEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkEnderecoEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkNomeFantasia)
        Me.LayoutControl1.Controls.Add(Me.btnImprimeRemetente)
        Me.LayoutControl1.Controls.Add(Me.txtQtdRemetente)
        Me.LayoutControl1.Controls.Add(Me.btnImprimeEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.txtComecarPosicao)
        Me.LayoutControl1.Controls.Add(Me.cboEtiquetas)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(807, 432, 250, 351))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 492)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkSemClienteRevenda
        '
        Me.chkSemClienteRevenda.Enabled = False
        Me.chkSemClienteRevenda.Location = New System.Drawing.Point(728, 94)
        Me.chkSemClienteRevenda.MenuManager = Me.RibbonControl1
        Me.chkSemClienteRevenda.Name = "chkSemClienteRevenda"
        Me.chkSemClienteRevenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSemClienteRevenda.Properties.Appearance.Options.UseFont = True
        Me.chkSemClienteRevenda.Properties.Caption = "Sem Cliente Revenda"
        Me.chkSemClienteRevenda.Size = New System.Drawing.Size(150, 19)
        Me.chkSemClienteRevenda.TabIndex = 31
        '
        'chkSomenteGw
        '
        Me.chkSomenteGw.EnterMoveNextControl = True
        Me.chkSomenteGw.Location = New System.Drawing.Point(584, 94)
        Me.chkSomenteGw.MenuManager = Me.RibbonControl1
        Me.chkSomenteGw.Name = "chkSomenteGw"
        Me.chkSomenteGw.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSomenteGw.Properties.Appearance.Options.UseFont = True
        Me.chkSomenteGw.Properties.Caption = "Somente Cliente Gw"
        Me.chkSomenteGw.Size = New System.Drawing.Size(140, 19)
        Me.chkSomenteGw.TabIndex = 9
        '
        'grdControlClientes
        '
        Me.grdControlClientes.Location = New System.Drawing.Point(298, 146)
        Me.grdControlClientes.MainView = Me.grdViewClientes
        Me.grdControlClientes.MenuManager = Me.RibbonControl1
        Me.grdControlClientes.Name = "grdControlClientes"
        Me.grdControlClientes.Size = New System.Drawing.Size(700, 342)
        Me.grdControlClientes.TabIndex = 26
        Me.grdControlClientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewClientes})
        '
        'grdViewClientes
        '
        Me.grdViewClientes.GridControl = Me.grdControlClientes
        Me.grdViewClientes.Name = "grdViewClientes"
        '
        'txtMes
        '
        Me.txtMes.EnterMoveNextControl = True
        Me.txtMes.Location = New System.Drawing.Point(936, 94)
        Me.txtMes.MenuManager = Me.RibbonControl1
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMes.Properties.Appearance.Options.UseFont = True
        Me.txtMes.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMes.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMes.Properties.MaxLength = 2
        Me.txtMes.Size = New System.Drawing.Size(50, 20)
        Me.txtMes.TabIndex = 12
        '
        'txtDia
        '
        Me.txtDia.EnterMoveNextControl = True
        Me.txtDia.Location = New System.Drawing.Point(882, 94)
        Me.txtDia.MenuManager = Me.RibbonControl1
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDia.Properties.Appearance.Options.UseFont = True
        Me.txtDia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDia.Properties.MaxLength = 2
        Me.txtDia.Size = New System.Drawing.Size(50, 20)
        Me.txtDia.TabIndex = 10
        '
        'txtObs
        '
        Me.txtObs.EnterMoveNextControl = True
        Me.txtObs.Location = New System.Drawing.Point(341, 94)
        Me.txtObs.MenuManager = Me.RibbonControl1
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.Properties.Appearance.Options.UseFont = True
        Me.txtObs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObs.Size = New System.Drawing.Size(239, 20)
        Me.txtObs.TabIndex = 8
        '
        'txtSemPedido
        '
        Me.txtSemPedido.EnterMoveNextControl = True
        Me.txtSemPedido.Location = New System.Drawing.Point(242, 94)
        Me.txtSemPedido.MenuManager = Me.RibbonControl1
        Me.txtSemPedido.Name = "txtSemPedido"
        Me.txtSemPedido.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSemPedido.Properties.Appearance.Options.UseFont = True
        Me.txtSemPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSemPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSemPedido.Properties.MaxLength = 3
        Me.txtSemPedido.Size = New System.Drawing.Size(95, 20)
        Me.txtSemPedido.TabIndex = 7
        '
        'chkComEmail
        '
        Me.chkComEmail.EnterMoveNextControl = True
        Me.chkComEmail.Location = New System.Drawing.Point(16, 94)
        Me.chkComEmail.MenuManager = Me.RibbonControl1
        Me.chkComEmail.Name = "chkComEmail"
        Me.chkComEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComEmail.Properties.Appearance.Options.UseFont = True
        Me.chkComEmail.Properties.Caption = "Somento com email"
        Me.chkComEmail.Size = New System.Drawing.Size(150, 19)
        Me.chkComEmail.TabIndex = 5
        '
        'cboEstado
        '
        Me.cboEstado.EditValue = ""
        Me.cboEstado.EnterMoveNextControl = True
        Me.cboEstado.Location = New System.Drawing.Point(936, 54)
        Me.cboEstado.MenuManager = Me.RibbonControl1
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstado.Size = New System.Drawing.Size(50, 20)
        Me.cboEstado.TabIndex = 4
        '
        'cboSexo
        '
        Me.cboSexo.EnterMoveNextControl = True
        Me.cboSexo.Location = New System.Drawing.Point(170, 94)
        Me.cboSexo.MenuManager = Me.RibbonControl1
        Me.cboSexo.Name = "cboSexo"
        Me.cboSexo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSexo.Properties.Appearance.Options.UseFont = True
        Me.cboSexo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSexo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSexo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSexo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSexo.Size = New System.Drawing.Size(68, 20)
        Me.cboSexo.TabIndex = 6
        '
        'txtCep
        '
        Me.txtCep.EditValue = ""
        Me.txtCep.EnterMoveNextControl = True
        Me.txtCep.Location = New System.Drawing.Point(16, 54)
        Me.txtCep.MenuManager = Me.RibbonControl1
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.Properties.Appearance.Options.UseFont = True
        Me.txtCep.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCep.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCep.Properties.MaxLength = 8
        Me.txtCep.Size = New System.Drawing.Size(70, 20)
        Me.txtCep.TabIndex = 0
        '
        'txtBairro
        '
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(614, 54)
        Me.txtBairro.MenuManager = Me.RibbonControl1
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Properties.Appearance.Options.UseFont = True
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Size = New System.Drawing.Size(169, 20)
        Me.txtBairro.TabIndex = 2
        '
        'txtCidade
        '
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(787, 54)
        Me.txtCidade.MenuManager = Me.RibbonControl1
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.Properties.Appearance.Options.UseFont = True
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Size = New System.Drawing.Size(145, 20)
        Me.txtCidade.TabIndex = 3
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(90, 54)
        Me.txtEndereco.MenuManager = Me.RibbonControl1
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Properties.Appearance.Options.UseFont = True
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Size = New System.Drawing.Size(520, 20)
        Me.txtEndereco.TabIndex = 1
        '
        'btnGravarEmail
        '
        Me.btnGravarEmail.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravarEmail.Appearance.Options.UseFont = True
        Me.btnGravarEmail.ImageOptions.Image = CType(resources.GetObject("btnGravarEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravarEmail.Location = New System.Drawing.Point(9, 425)
        Me.btnGravarEmail.Name = "btnGravarEmail"
        Me.btnGravarEmail.Size = New System.Drawing.Size(120, 40)
        Me.btnGravarEmail.TabIndex = 28
        Me.btnGravarEmail.Text = "Gravar Email"
        '
        'btnEmailTeste
        '
        Me.btnEmailTeste.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailTeste.Appearance.Options.UseFont = True
        Me.btnEmailTeste.ImageOptions.Image = CType(resources.GetObject("btnEmailTeste.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmailTeste.Location = New System.Drawing.Point(136, 425)
        Me.btnEmailTeste.Name = "btnEmailTeste"
        Me.btnEmailTeste.Size = New System.Drawing.Size(150, 40)
        Me.btnEmailTeste.TabIndex = 29
        Me.btnEmailTeste.Text = "Envio Email Teste"
        '
        'chkRequerAutenticacao
        '
        Me.chkRequerAutenticacao.Location = New System.Drawing.Point(9, 401)
        Me.chkRequerAutenticacao.MenuManager = Me.RibbonControl1
        Me.chkRequerAutenticacao.Name = "chkRequerAutenticacao"
        Me.chkRequerAutenticacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRequerAutenticacao.Properties.Appearance.Options.UseFont = True
        Me.chkRequerAutenticacao.Properties.Caption = "Requer Autenticação"
        Me.chkRequerAutenticacao.Size = New System.Drawing.Size(280, 19)
        Me.chkRequerAutenticacao.TabIndex = 28
        '
        'txtSenhaEmail
        '
        Me.txtSenhaEmail.EnterMoveNextControl = True
        Me.txtSenhaEmail.Location = New System.Drawing.Point(9, 337)
        Me.txtSenhaEmail.MenuManager = Me.RibbonControl1
        Me.txtSenhaEmail.Name = "txtSenhaEmail"
        Me.txtSenhaEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenhaEmail.Properties.Appearance.Options.UseFont = True
        Me.txtSenhaEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenhaEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenhaEmail.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenhaEmail.Size = New System.Drawing.Size(280, 20)
        Me.txtSenhaEmail.TabIndex = 25
        '
        'txtPortaSmtp
        '
        Me.txtPortaSmtp.EnterMoveNextControl = True
        Me.txtPortaSmtp.Location = New System.Drawing.Point(229, 377)
        Me.txtPortaSmtp.MenuManager = Me.RibbonControl1
        Me.txtPortaSmtp.Name = "txtPortaSmtp"
        Me.txtPortaSmtp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortaSmtp.Properties.Appearance.Options.UseFont = True
        Me.txtPortaSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPortaSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPortaSmtp.Size = New System.Drawing.Size(60, 20)
        Me.txtPortaSmtp.TabIndex = 27
        '
        'txtsmtp
        '
        Me.txtsmtp.EnterMoveNextControl = True
        Me.txtsmtp.Location = New System.Drawing.Point(9, 377)
        Me.txtsmtp.MenuManager = Me.RibbonControl1
        Me.txtsmtp.Name = "txtsmtp"
        Me.txtsmtp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsmtp.Properties.Appearance.Options.UseFont = True
        Me.txtsmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtsmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtsmtp.Size = New System.Drawing.Size(216, 20)
        Me.txtsmtp.TabIndex = 26
        '
        'txtRemetente
        '
        Me.txtRemetente.EnterMoveNextControl = True
        Me.txtRemetente.Location = New System.Drawing.Point(9, 297)
        Me.txtRemetente.MenuManager = Me.RibbonControl1
        Me.txtRemetente.Name = "txtRemetente"
        Me.txtRemetente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemetente.Properties.Appearance.Options.UseFont = True
        Me.txtRemetente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRemetente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRemetente.Size = New System.Drawing.Size(280, 20)
        Me.txtRemetente.TabIndex = 24
        '
        'btnEmailEnvio
        '
        Me.btnEmailEnvio.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailEnvio.Appearance.Options.UseFont = True
        Me.btnEmailEnvio.ImageOptions.Image = CType(resources.GetObject("btnEmailEnvio.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEmailEnvio.Location = New System.Drawing.Point(64, 237)
        Me.btnEmailEnvio.Name = "btnEmailEnvio"
        Me.btnEmailEnvio.Size = New System.Drawing.Size(170, 40)
        Me.btnEmailEnvio.TabIndex = 23
        Me.btnEmailEnvio.Text = "Envio de Email"
        '
        'cboModeloCadastrados
        '
        Me.cboModeloCadastrados.EnterMoveNextControl = True
        Me.cboModeloCadastrados.Location = New System.Drawing.Point(9, 173)
        Me.cboModeloCadastrados.MenuManager = Me.RibbonControl1
        Me.cboModeloCadastrados.Name = "cboModeloCadastrados"
        Me.cboModeloCadastrados.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModeloCadastrados.Properties.Appearance.Options.UseFont = True
        Me.cboModeloCadastrados.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboModeloCadastrados.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboModeloCadastrados.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
