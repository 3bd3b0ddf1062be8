Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_concilia_caixa))
        Me.GridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn14.AppearanceHeader.Options.UseFont = True
        Me.GridColumn14.Caption = "Total Acréscimo"
        Me.GridColumn14.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "Total Acréscimo"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Acréscimo", "{0:c2}")})
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        Me.GridColumn15.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn15.AppearanceCell.Options.UseFont = True
        Me.GridColumn15.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn15.AppearanceHeader.Options.UseFont = True
        Me.GridColumn15.Caption = "Líquido Produto"
        Me.GridColumn15.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "Líquido Produto"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn15.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Líquido Produto", "{0:c2}")})
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 14
        Me.GridColumn16.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn16.AppearanceCell.Options.UseFont = True
        Me.GridColumn16.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn16.AppearanceHeader.Options.UseFont = True
        Me.GridColumn16.Caption = "Total Recebimento"
        Me.GridColumn16.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "Total Recebimento"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn16.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Recebimento", "{0:c2}")})
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 15
        Me.GridColumn17.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn17.AppearanceCell.Options.UseFont = True
        Me.GridColumn17.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn17.AppearanceHeader.Options.UseFont = True
        Me.GridColumn17.Caption = "Troco"
        Me.GridColumn17.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "Troco"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn17.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Troco", "{0:c2}")})
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 16
        Me.GridColumn29.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn29.AppearanceCell.Options.UseFont = True
        Me.GridColumn29.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn29.AppearanceHeader.Options.UseFont = True
        Me.GridColumn29.Caption = "Repique"
        Me.GridColumn29.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "Repique"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn29.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Repique", "{0:c2}")})
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 17
        Me.GridColumn34.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn34.AppearanceCell.Options.UseFont = True
        Me.GridColumn34.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn34.AppearanceHeader.Options.UseFont = True
        Me.GridColumn34.Caption = "A Maior"
        Me.GridColumn34.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn34.FieldName = "A Maior"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn34.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "A Maior", "{0:c2}")})
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 18
        Me.GridColumn31.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn31.AppearanceCell.Options.UseFont = True
        Me.GridColumn31.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn31.AppearanceHeader.Options.UseFont = True
        Me.GridColumn31.Caption = "Líquido Recebimento"
        Me.GridColumn31.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn31.FieldName = "Líquido Recebimento"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn31.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Líquido Recebimento", "{0:c2}")})
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 19
        Me.GridColumn18.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn18.AppearanceCell.Options.UseFont = True
        Me.GridColumn18.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn18.AppearanceHeader.Options.UseFont = True
        Me.GridColumn18.Caption = "Período"
        Me.GridColumn18.FieldName = "Período"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 20
        Me.GridColumn19.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn19.AppearanceCell.Options.UseFont = True
        Me.GridColumn19.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn19.AppearanceHeader.Options.UseFont = True
        Me.GridColumn19.Caption = "Módulo"
        Me.GridColumn19.FieldName = "Módulo"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 21
        Me.GridColumn20.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn20.AppearanceCell.Options.UseFont = True
        Me.GridColumn20.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn20.AppearanceHeader.Options.UseFont = True
        Me.GridColumn20.Caption = "Nº Ctrl"
        Me.GridColumn20.FieldName = "Nº Ctrl"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 22
        Me.GridColumn26.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn26.AppearanceCell.Options.UseFont = True
        Me.GridColumn26.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn26.AppearanceHeader.Options.UseFont = True
        Me.GridColumn26.Caption = "Agrupamento"
        Me.GridColumn26.FieldName = "Agrupamento"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 23
        Me.GridColumn21.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn21.AppearanceCell.Options.UseFont = True
        Me.GridColumn21.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn21.AppearanceHeader.Options.UseFont = True
        Me.GridColumn21.Caption = "Nome Entregador"
        Me.GridColumn21.FieldName = "Nome Entregador"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 24
        Me.GridColumn27.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn27.AppearanceCell.Options.UseFont = True
        Me.GridColumn27.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn27.AppearanceHeader.Options.UseFont = True
        Me.GridColumn27.Caption = "Código Cliente"
        Me.GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn27.FieldName = "Código Cliente"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 25
        Me.GridColumn28.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn28.AppearanceCell.Options.UseFont = True
        Me.GridColumn28.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn28.AppearanceHeader.Options.UseFont = True
        Me.GridColumn28.Caption = "Nome Cliente"
        Me.GridColumn28.FieldName = "Nome Cliente"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 26
        Me.GridColumn30.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn30.AppearanceCell.Options.UseFont = True
        Me.GridColumn30.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn30.AppearanceHeader.Options.UseFont = True
        Me.GridColumn30.Caption = "Telefone"
        Me.GridColumn30.FieldName = "Telefone"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 27
        Me.GridColumn22.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn22.AppearanceCell.Options.UseFont = True
        Me.GridColumn22.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn22.AppearanceHeader.Options.UseFont = True
        Me.GridColumn22.Caption = "Excluído"
        Me.GridColumn22.FieldName = "Excluído"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 28
        Me.GridColumn23.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn23.AppearanceCell.Options.UseFont = True
        Me.GridColumn23.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn23.AppearanceHeader.Options.UseFont = True
        Me.GridColumn23.Caption = "Data exclusão"
        Me.GridColumn23.FieldName = "Data exclusão"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 29
        Me.GridColumn24.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn24.AppearanceCell.Options.UseFont = True
        Me.GridColumn24.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn24.AppearanceHeader.Options.UseFont = True
        Me.GridColumn24.Caption = "Gerente"
        Me.GridColumn24.FieldName = "Gerente"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 30
        Me.GridColumn25.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn25.AppearanceCell.Options.UseFont = True
        Me.GridColumn25.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn25.AppearanceHeader.Options.UseFont = True
        Me.GridColumn25.Caption = "Motivo"
        Me.GridColumn25.FieldName = "Motivo"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 31
        Me.GridColumn32.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn32.AppearanceCell.Options.UseFont = True
        Me.GridColumn32.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn32.AppearanceHeader.Options.UseFont = True
        Me.GridColumn32.Caption = "Status Emissor"
        Me.GridColumn32.FieldName = "Status Emissor"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.AllowEdit = False
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 32
        Me.GridColumn33.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn33.AppearanceCell.Options.UseFont = True
        Me.GridColumn33.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn33.AppearanceHeader.Options.UseFont = True
        Me.GridColumn33.Caption = "Nº Emissor"
        Me.GridColumn33.FieldName = "Nº Emissor"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 33
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCupons, Me.lciCuponsProdutos, Me.lciCuponsRecebimentos})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lciCupons
        '
        Me.lciCupons.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCupons.AppearanceItemCaption.Options.UseFont = True
        Me.lciCupons.Control = Me.grdControlCupons
        Me.lciCupons.CustomizationFormText = "Cupons"
        Me.lciCupons.Location = New System.Drawing.Point(0, 0)
        Me.lciCupons.Name = "lciCupons"
        Me.lciCupons.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCupons.Size = New System.Drawing.Size(778, 279)
        Me.lciCupons.Text = "Cupons"
        Me.lciCupons.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCupons.TextSize = New System.Drawing.Size(81, 13)
        '
        'lciCuponsProdutos
        '
        Me.lciCuponsProdutos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCuponsProdutos.AppearanceItemCaption.Options.UseFont = True
        Me.lciCuponsProdutos.Control = Me.grdControlCuponsProdutos
        Me.lciCuponsProdutos.CustomizationFormText = "Produtos"
        Me.lciCuponsProdutos.Location = New System.Drawing.Point(0, 279)
        Me.lciCuponsProdutos.Name = "lciCuponsProdutos"
        Me.lciCuponsProdutos.Size = New System.Drawing.Size(431, 280)
        Me.lciCuponsProdutos.Text = "Produtos"
        Me.lciCuponsProdutos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCuponsProdutos.TextSize = New System.Drawing.Size(81, 13)
        '
        'lciCuponsRecebimentos
        '
        Me.lciCuponsRecebimentos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCuponsRecebimentos.AppearanceItemCaption.Options.UseFont = True
        Me.lciCuponsRecebimentos.Control = Me.grdControlCuponsRecebimentos
        Me.lciCuponsRecebimentos.CustomizationFormText = "Recebimentos"
        Me.lciCuponsRecebimentos.Location = New System.Drawing.Point(431, 279)
        Me.lciCuponsRecebimentos.Name = "lciCuponsRecebimentos"
        Me.lciCuponsRecebimentos.Size = New System.Drawing.Size(347, 280)
        Me.lciCuponsRecebimentos.Text = "Recebimentos"
        Me.lciCuponsRecebimentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCuponsRecebimentos.TextSize = New System.Drawing.Size(81, 13)
        '
        'Aba_Informacoes
        '
        Me.Aba_Informacoes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Informacoes.Appearance.Header.Options.UseFont = True
        Me.Aba_Informacoes.Controls.Add(Me.LayoutControl5)
        Me.Aba_Informacoes.Image = CType(resources.GetObject("Aba_Informacoes.Image"), System.Drawing.Image)
        Me.Aba_Informacoes.Name = "Aba_Informacoes"
        Me.Aba_Informacoes.Size = New System.Drawing.Size(778, 559)
        Me.Aba_Informacoes.Text = "Inf.Complementares"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.grdControlBalcaoDesistencia)
        Me.LayoutControl5.Controls.Add(Me.grdControlRetiradas)
        Me.LayoutControl5.Controls.Add(Me.grdControlTransferencia)
        Me.LayoutControl5.Controls.Add(Me.grdControlProdutosCancelados)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.Root = Me.lcgProdutosCancelados
        Me.LayoutControl5.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl5.TabIndex = 0
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlBalcaoDesistencia
        '
        Me.grdControlBalcaoDesistencia.Location = New System.Drawing.Point(387, 18)
        Me.grdControlBalcaoDesistencia.MainView = Me.grdViewBalcaoDesistencia
        Me.grdControlBalcaoDesistencia.MenuManager = Me.RibbonControl1
        Me.grdControlBalcaoDesistencia.Name = "grdControlBalcaoDesistencia"
        Me.grdControlBalcaoDesistencia.Size = New System.Drawing.Size(389, 259)
        Me.grdControlBalcaoDesistencia.TabIndex = 7
        Me.grdControlBalcaoDesistencia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBalcaoDesistencia})
        '
        'grdViewBalcaoDesistencia
        '
        Me.grdViewBalcaoDesistencia.GridControl = Me.grdControlBalcaoDesistencia
        Me.grdViewBalcaoDesistencia.Name = "grdViewBalcaoDesistencia"
        '
        'grdControlRetiradas
        '
        Me.grdControlRetiradas.Location = New System.Drawing.Point(387, 297)
        Me.grdControlRetiradas.MainView = Me.grdViewRetiradas
        Me.grdControlRetiradas.MenuManager = Me.RibbonControl1
        Me.grdControlRetiradas.Name = "grdControlRetiradas"
        Me.grdControlRetiradas.Size = New System.Drawing.Size(389, 260)
        Me.grdControlRetiradas.TabIndex = 6
        Me.grdControlRetiradas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRetiradas})
        '
        'grdViewRetiradas
        '
        Me.grdViewRetiradas.GridControl = Me.grdControlRetiradas
        Me.grdViewRetiradas.Name = "grdViewRetiradas"
        '
        'grdControlTransferencia
        '
        Me.grdControlTransferencia.Location = New System.Drawing.Point(2, 297)
        Me.grdControlTransferencia.MainView = Me.grdViewTransferencia
        Me.grdControlTransferencia.MenuManager = Me.RibbonControl1
        Me.grdControlTransferencia.Name = "grdControlTransferencia"
        Me.grdControlTransferencia.Size = New System.Drawing.Size(381, 260)
        Me.grdControlTransferencia.TabIndex = 5
        Me.grdControlTransferencia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTransferencia})
        '
        'grdViewTransferencia
        '
        Me.grdViewTransferencia.GridControl = Me.grdControlTransferencia
        Me.grdViewTransferencia.Name = "grdViewTransferencia"
        '
        'grdControlProdutosCancelados
        '
        Me.grdControlProdutosCancelados.Location = New System.Drawing.Point(2, 18)
        Me.grdControlProdutosCancelados.MainView = Me.grdViewProdutosCancelados
        Me.grdControlProdutosCancelados.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCancelados.Name = "grdControlProdutosCancelados"
        Me.grdControlProdutosCancelados.Size = New System.Drawing.Size(381, 259)
        Me.grdControlProdutosCancelados.TabIndex = 4
        Me.grdControlProdutosCancelados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCancelados})
        '
        'grdViewProdutosCancelados
        '
        Me.grdViewProdutosCancelados.GridControl = Me.grdControlProdutosCancelados
        Me.grdViewProdutosCancelados.Name = "grdViewProdutosCancelados"
        '
        'lcgProdutosCancelados
        '
        Me.lcgProdutosCancelados.CustomizationFormText = "lcgProdutosCancelados"
        Me.lcgProdutosCancelados.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgProdutosCancelados.GroupBordersVisible = False
        Me.lcgProdutosCancelados.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutosCancelados, Me.lciTransferenciaProduto, Me.lciRetiradas, Me.lciBalcaoDesistencia})
        Me.lcgProdutosCancelados.Location = New System.Drawing.Point(0, 0)
        Me.lcgProdutosCancelados.Name = "lcgProdutosCancelados"
        Me.lcgProdutosCancelados.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgProdutosCancelados.Size = New System.Drawing.Size(778, 559)
        Me.lcgProdutosCancelados.Text = "lcgProdutosCancelados"
        Me.lcgProdutosCancelados.TextVisible = False
        '
        'lciProdutosCancelados
        '
        Me.lciProdutosCancelados.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciProdutosCancelados.AppearanceItemCaption.Options.UseFont = True
        Me.lciProdutosCancelados.Control = Me.grdControlProdutosCancelados
        Me.lciProdutosCancelados.CustomizationFormText = "Produtos Cancelados"
        Me.lciProdutosCancelados.Location = New System.Drawing.Point(0, 0)
        Me.lciProdutosCancelados.Name = "lciProdutosCancelados"
        Me.lciProdutosCancelados.Size = New System.Drawing.Size(385, 279)
        Me.lciProdutosCancelados.Text = "Produtos Cancelados"
        Me.lciProdutosCancelados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProdutosCancelados.TextSize = New System.Drawing.Size(160, 13)
        '
        'lciTransferenciaProduto
        '
        Me.lciTransferenciaProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTransferenciaProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciTransferenciaProduto.Control = Me.grdControlTransferencia
        Me.lciTransferenciaProduto.CustomizationFormText = "Tranferência de Produtos"
        Me.lciTransferenciaProduto.Location = New System.Drawing.Point(0, 279)
        Me.lciTransferenciaProduto.Name = "lciTransferenciaProduto"
        Me.lciTransferenciaProduto.Size = New System.Drawing.Size(385, 280)
        Me.lciTransferenciaProduto.Text = "Tranferência de Produtos"
        Me.lciTransferenciaProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTransferenciaProduto.TextSize = New System.Drawing.Size(160, 13)
        '
        'lciRetiradas
        '
        Me.lciRetiradas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRetiradas.AppearanceItemCaption.Options.UseFont = True
        Me.lciRetiradas.Control = Me.grdControlRetiradas
        Me.lciRetiradas.CustomizationFormText = "Retiradas"
        Me.lciRetiradas.Location = New System.Drawing.Point(385, 279)
        Me.lciRetiradas.Name = "lciRetiradas"
        Me.lciRetiradas.Size = New System.Drawing.Size(393, 280)
        Me.lciRetiradas.Text = "Retiradas"
        Me.lciRetiradas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRetiradas.TextSize = New System.Drawing.Size(160, 13)
        '
        'lciBalcaoDesistencia
        '
        Me.lciBalcaoDesistencia.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBalcaoDesistencia.AppearanceItemCaption.Options.UseFont = True
        Me.lciBalcaoDesistencia.Control = Me.grdControlBalcaoDesistencia
        Me.lciBalcaoDesistencia.CustomizationFormText = "Desistência de Venda Balcão"
        Me.lciBalcaoDesistencia.Location = New System.Drawing.Point(385, 0)
        Me.lciBalcaoDesistencia.Name = "lciBalcaoDesistencia"
        Me.lciBalcaoDesistencia.Size = New System.Drawing.Size(393, 279)
        Me.lciBalcaoDesistencia.Text = "Desistência de Venda Balcão"
        Me.lciBalcaoDesistencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBalcaoDesistencia.TextSize = New System.Drawing.Size(160, 13)
        '
        'Aba_GerenteVirtual
        '
        Me.Aba_GerenteVirtual.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_GerenteVirtual.Appearance.Header.Options.UseFont = True
        Me.Aba_GerenteVirtual.Controls.Add(Me.LayoutControl6)
        Me.Aba_GerenteVirtual.Image = CType(resources.GetObject("Aba_GerenteVirtual.Image"), System.Drawing.Image)
        Me.Aba_GerenteVirtual.Name = "Aba_GerenteVirtual"
        Me.Aba_GerenteVirtual.Size = New System.Drawing.Size(778, 559)
        Me.Aba_GerenteVirtual.Text = "Gerente Virtual"
        '
        'LayoutControl6
        '
        Me.LayoutControl6.AllowCustomizationMenu = False
        Me.LayoutControl6.Controls.Add(Me.grdControlAlertas)
        Me.LayoutControl6.Controls.Add(Me.grdControlPedidos)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl6.Name = "LayoutControl6"
        Me.LayoutControl6.Root = Me.LayoutControlGroup4
        Me.LayoutControl6.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl6.TabIndex = 0
        Me.LayoutControl6.Text = "LayoutControl6"
        '
        'grdControlAlertas
        '
        Me.grdControlAlertas.Location = New System.Drawing.Point(2, 300)
        Me.grdControlAlertas.MainView = Me.grdViewAlertas
        Me.grdControlAlertas.MenuManager = Me.RibbonControl1
        Me.grdControlAlertas.Name = "grdControlAlertas"
        Me.grdControlAlertas.Size = New System.Drawing.Size(774, 257)
        Me.grdControlAlertas.TabIndex = 5
        Me.grdControlAlertas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAlertas})
        '
        'grdViewAlertas
        '
        Me.grdViewAlertas.GridControl = Me.grdControlAlertas
        Me.grdViewAlertas.Name = "grdViewAlertas"
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(2, 18)
        Me.grdControlPedidos.MainView = Me.grdViewPedidos
        Me.grdControlPedidos.MenuManager = Me.RibbonControl1
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(774, 262)
        Me.grdControlPedidos.TabIndex = 4
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidos})
        '
        'grdViewPedidos
        '
        Me.grdViewPedidos.GridControl = Me.grdControlPedidos
        Me.grdViewPedidos.Name = "grdViewPedidos"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AllowCustomizeChildren = False
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPedidos, Me.lciAlertas})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'lciPedidos
        '
        Me.lciPedidos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPedidos.AppearanceItemCaption.Options.UseFont = True
        Me.lciPedidos.Control = Me.grdControlPedidos
        Me.lciPedidos.CustomizationFormText = "Pedidos"
        Me.lciPedidos.Location = New System.Drawing.Point(0, 0)
        Me.lciPedidos.Name = "lciPedidos"
        Me.lciPedidos.Size = New System.Drawing.Size(778, 282)
        Me.lciPedidos.Text = "Pedidos"
        Me.lciPedidos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPedidos.TextSize = New System.Drawing.Size(44, 13)
        '
        'lciAlertas
        '
        Me.lciAlertas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAlertas.AppearanceItemCaption.Options.UseFont = True
        Me.lciAlertas.Control = Me.grdControlAlertas
        Me.lciAlertas.CustomizationFormText = "Alertas"
        Me.lciAlertas.Location = New System.Drawing.Point(0, 282)
        Me.lciAlertas.Name = "lciAlertas"
        Me.lciAlertas.Size = New System.Drawing.Size(778, 277)
        Me.lciAlertas.Text = "Alertas"
        Me.lciAlertas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAlertas.TextSize = New System.Drawing.Size(44, 13)
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Historico.Appearance.Header.Options.UseFont = True
        Me.Aba_Historico.Controls.Add(Me.LayoutControl7)
        Me.Aba_Historico.Image = CType(resources.GetObject("Aba_Historico.Image"), System.Drawing.Image)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(778, 559)
        Me.Aba_Historico.Text = "Histórico"
        '
        'LayoutControl7
        '
        Me.LayoutControl7.AllowCustomizationMenu = False
        Me.LayoutControl7.Controls.Add(Me.btnProcuraHistorico)
        Me.LayoutControl7.Controls.Add(Me.dtpFinalHistorico)
        Me.LayoutControl7.Controls.Add(Me.dtpInicialHistorico)
        Me.LayoutControl7.Controls.Add(Me.grdControlHistoricoResumo)
        Me.LayoutControl7.Controls.Add(Me.grdControlHistorico)
        Me.LayoutControl7.Controls.Add(Me.btnProcuraConciliado)
        Me.LayoutControl7.Controls.Add(Me.txtCriterioProcuraConciliado)
        Me.LayoutControl7.Controls.Add(Me.cmbOpcaoConciliado)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl7.Name = "LayoutControl7"
        Me.LayoutControl7.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(583, 501, 250, 350)
        Me.LayoutControl7.Root = Me.LayoutControlGroup5
        Me.LayoutControl7.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl7.TabIndex = 0
        Me.LayoutControl7.Text = "LayoutControl7"
        '
        'btnProcuraHistorico
        '
        Me.btnProcuraHistorico.Image = CType(resources.GetObject("btnProcuraHistorico.Image"), System.Drawing.Image)
        Me.btnProcuraHistorico.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraHistorico.Location = New System.Drawing.Point(723, 34)
        Me.btnProcuraHistorico.Name = "btnProcuraHistorico"
        Me.btnProcuraHistorico.Size = New System.Drawing.Size(40, 36)
        Me.btnProcuraHistorico.StyleController = Me.LayoutControl7
        Me.btnProcuraHistorico.TabIndex = 9
        Me.btnProcuraHistorico.Text = "SimpleButton1"
        '
        'dtpFinalHistorico
        '
        Me.dtpFinalHistorico.EditValue = New Date(2016, 7, 5, 10, 58, 22, 269)
        Me.dtpFinalHistorico.Location = New System.Drawing.Point(621, 50)
        Me.dtpFinalHistorico.MenuManager = Me.RibbonControl1
        Me.dtpFinalHistorico.Name = "dtpFinalHistorico"
        Me.dtpFinalHistorico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinalHistorico.Properties.Appearance.Options.UseFont = True
        Me.dtpFinalHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinalHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinalHistorico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalHistorico.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalHistorico.Size = New System.Drawing.Size(98, 20)
        Me.dtpFinalHistorico.StyleController = Me.LayoutControl7
        Me.dtpFinalHistorico.TabIndex = 8
        '
        'dtpInicialHistorico
        '
        Me.dtpInicialHistorico.EditValue = New Date(2016, 7, 5, 10, 58, 28, 946)
        Me.dtpInicialHistorico.EnterMoveNextControl = True
        Me.dtpInicialHistorico.Location = New System.Drawing.Point(516, 50)
        Me.dtpInicialHistorico.MenuManager = Me.RibbonControl1
        Me.dtpInicialHistorico.Name = "dtpInicialHistorico"
        Me.dtpInicialHistorico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
