Partial Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fornecedores))
        Me.LayoutControlItem65.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(128, 13)
        Me.tabHistoricoExcluido.Controls.Add(Me.grdControlHistorico)
        Me.tabHistoricoExcluido.Image = CType(resources.GetObject("tabHistoricoExcluido.Image"), System.Drawing.Image)
        Me.tabHistoricoExcluido.Name = "tabHistoricoExcluido"
        Me.tabHistoricoExcluido.Size = New System.Drawing.Size(589, 440)
        Me.tabHistoricoExcluido.Text = "Histórico/ Excluídos"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(589, 440)
        Me.grdControlHistorico.TabIndex = 71
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        Me.grdViewHistorico.OptionsView.ShowGroupPanel = False
        '
        'btnPesquisaFornecedores
        '
        Me.btnPesquisaFornecedores.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisaFornecedores.Appearance.Options.UseFont = True
        Me.btnPesquisaFornecedores.Image = CType(resources.GetObject("btnPesquisaFornecedores.Image"), System.Drawing.Image)
        Me.btnPesquisaFornecedores.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaFornecedores.Location = New System.Drawing.Point(971, 46)
        Me.btnPesquisaFornecedores.Name = "btnPesquisaFornecedores"
        Me.btnPesquisaFornecedores.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaFornecedores.StyleController = Me.LayoutControl1
        Me.btnPesquisaFornecedores.TabIndex = 71
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.tabControlFornecedor)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaFornecedores)
        Me.LayoutControl1.Controls.Add(Me.cboOpcao)
        Me.LayoutControl1.Controls.Add(Me.txtPalavraPesquisa)
        Me.LayoutControl1.Controls.Add(Me.grdControlFornecedores)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 325, 493, 407)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.layoutControlGroupCadastrosFornecedor
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 475)
        Me.LayoutControl1.TabIndex = 71
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboOpcao
        '
        Me.cboOpcao.EnterMoveNextControl = True
        Me.cboOpcao.Location = New System.Drawing.Point(604, 46)
        Me.cboOpcao.MenuManager = Me.RibbonControl1
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcao.Size = New System.Drawing.Size(95, 20)
        Me.cboOpcao.StyleController = Me.LayoutControl1
        Me.cboOpcao.TabIndex = 69
        '
        'txtPalavraPesquisa
        '
        Me.txtPalavraPesquisa.EditValue = ""
        Me.txtPalavraPesquisa.EnterMoveNextControl = True
        Me.txtPalavraPesquisa.Location = New System.Drawing.Point(703, 46)
        Me.txtPalavraPesquisa.MenuManager = Me.RibbonControl1
        Me.txtPalavraPesquisa.Name = "txtPalavraPesquisa"
        Me.txtPalavraPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPalavraPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPalavraPesquisa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPalavraPesquisa.Properties.MaxLength = 100
        Me.txtPalavraPesquisa.Size = New System.Drawing.Size(264, 20)
        Me.txtPalavraPesquisa.StyleController = Me.LayoutControl1
        Me.txtPalavraPesquisa.TabIndex = 70
        '
        'grdControlFornecedores
        '
        Me.grdControlFornecedores.Location = New System.Drawing.Point(601, 75)
        Me.grdControlFornecedores.MainView = Me.grdViewFornecedores
        Me.grdControlFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedores.Name = "grdControlFornecedores"
        Me.grdControlFornecedores.Size = New System.Drawing.Size(405, 398)
        Me.grdControlFornecedores.TabIndex = 72
        Me.grdControlFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedores})
        '
        'grdViewFornecedores
        '
        Me.grdViewFornecedores.GridControl = Me.grdControlFornecedores
        Me.grdViewFornecedores.Name = "grdViewFornecedores"
        Me.grdViewFornecedores.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupCadastrosFornecedor
        '
        Me.layoutControlGroupCadastrosFornecedor.CustomizationFormText = "layoutControlGroupCadastrosFornecedor"
        Me.layoutControlGroupCadastrosFornecedor.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupCadastrosFornecedor.GroupBordersVisible = False
        Me.layoutControlGroupCadastrosFornecedor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaFornecedores, Me.layoutControlItemTabsCadastroFornecedor, Me.layoutControlGroupPesquisa})
        Me.layoutControlGroupCadastrosFornecedor.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCadastrosFornecedor.Name = "layoutControlGroupCadastrosFornecedor"
        Me.layoutControlGroupCadastrosFornecedor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCadastrosFornecedor.Size = New System.Drawing.Size(1008, 475)
        Me.layoutControlGroupCadastrosFornecedor.Text = "layoutControlGroupCadastrosFornecedor"
        Me.layoutControlGroupCadastrosFornecedor.TextVisible = False
        '
        'layoutControlItemListaFornecedores
        '
        Me.layoutControlItemListaFornecedores.Control = Me.grdControlFornecedores
        Me.layoutControlItemListaFornecedores.CustomizationFormText = "layoutControlItemListaFornecedores"
        Me.layoutControlItemListaFornecedores.Location = New System.Drawing.Point(599, 73)
        Me.layoutControlItemListaFornecedores.Name = "layoutControlItemListaFornecedores"
        Me.layoutControlItemListaFornecedores.Size = New System.Drawing.Size(409, 402)
        Me.layoutControlItemListaFornecedores.Text = "layoutControlItemListaFornecedores"
        Me.layoutControlItemListaFornecedores.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaFornecedores.TextToControlDistance = 0
        Me.layoutControlItemListaFornecedores.TextVisible = False
        '
        'layoutControlItemTabsCadastroFornecedor
        '
        Me.layoutControlItemTabsCadastroFornecedor.Control = Me.tabControlFornecedor
        Me.layoutControlItemTabsCadastroFornecedor.CustomizationFormText = "layoutControlItemTabsCadastroFornecedor"
        Me.layoutControlItemTabsCadastroFornecedor.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemTabsCadastroFornecedor.MaxSize = New System.Drawing.Size(599, 526)
        Me.layoutControlItemTabsCadastroFornecedor.MinSize = New System.Drawing.Size(599, 24)
        Me.layoutControlItemTabsCadastroFornecedor.Name = "layoutControlItemTabsCadastroFornecedor"
        Me.layoutControlItemTabsCadastroFornecedor.Size = New System.Drawing.Size(599, 475)
        Me.layoutControlItemTabsCadastroFornecedor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTabsCadastroFornecedor.Text = "layoutControlItemTabsCadastroFornecedor"
        Me.layoutControlItemTabsCadastroFornecedor.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTabsCadastroFornecedor.TextToControlDistance = 0
        Me.layoutControlItemTabsCadastroFornecedor.TextVisible = False
        '
        'layoutControlGroupPesquisa
        '
        Me.layoutControlGroupPesquisa.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupPesquisa.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupPesquisa.CaptionImage = CType(resources.GetObject("layoutControlGroupPesquisa.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupPesquisa.CustomizationFormText = "Pesquisa"
        Me.layoutControlGroupPesquisa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.layoutControlItembtnPesquisa})
        Me.layoutControlGroupPesquisa.Location = New System.Drawing.Point(599, 0)
        Me.layoutControlGroupPesquisa.Name = "layoutControlGroupPesquisa"
        Me.layoutControlGroupPesquisa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupPesquisa.Size = New System.Drawing.Size(409, 73)
        Me.layoutControlGroupPesquisa.Text = "Pesquisa"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.cboOpcao
        Me.LayoutControlItem2.CustomizationFormText = "Opções Pesquisa"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(99, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Opções Pesquisa"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtPalavraPesquisa
        Me.LayoutControlItem3.CustomizationFormText = "Criterios"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(268, 42)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Critérios"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(94, 13)
        '
        'layoutControlItembtnPesquisa
        '
        Me.layoutControlItembtnPesquisa.Control = Me.btnPesquisaFornecedores
        Me.layoutControlItembtnPesquisa.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisa.Location = New System.Drawing.Point(367, 0)
        Me.layoutControlItembtnPesquisa.MaxSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisa.MinSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisa.Name = "layoutControlItembtnPesquisa"
        Me.layoutControlItembtnPesquisa.Size = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisa.Text = " "
        Me.layoutControlItembtnPesquisa.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisa.TextSize = New System.Drawing.Size(94, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 14
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_fornecedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_fornecedores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fornecedores"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlFornecedor.ResumeLayout(False)
        Me.tabDadosFornecedor.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoEstadualSubsTributaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPFCNPJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIndicadorIE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoMunicipio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesabilitado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSobreNomeRazaoSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupDadosFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupDadosCadastraisFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCEP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDadosSintegra.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtSituacaoEspecial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotivoSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoAtividadeSecundaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataSituacaoEspecial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAtividadeEconomicaPrincipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoNaturezaJuridica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtefr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDadosFinanceiroContatos.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.cboSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorMinimoEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrazoEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConexao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContatosFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatosFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistoricoExcluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPalavraPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCadastrosFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTabsCadastroFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
