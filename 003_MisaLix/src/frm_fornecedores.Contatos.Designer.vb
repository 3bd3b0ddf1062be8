Partial Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fornecedores))
        Me.LayoutControlItem19.Location = New System.Drawing.Point(447, 40)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(139, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(139, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Data da Situação Especial"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtSituacaoEspecial
        Me.LayoutControlItem24.CustomizationFormText = "Situação Especial"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(294, 80)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(294, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(294, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(294, 322)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Situação Especial"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtefr
        Me.LayoutControlItem16.CustomizationFormText = "(EFR)"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(313, 40)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "(EFR)"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtDataSituacaoCadastral
        Me.LayoutControlItem12.CustomizationFormText = "Data da Situação Cadastral"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(174, 40)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(139, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(139, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(139, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Data da Situação Cadastral"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtSituacaoCadastral
        Me.LayoutControlItem13.CustomizationFormText = "Situação Cadastral"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Situação Cadastral"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(170, 13)
        '
        'tabDadosFinanceiroContatos
        '
        Me.tabDadosFinanceiroContatos.Controls.Add(Me.LayoutControl4)
        Me.tabDadosFinanceiroContatos.Image = CType(resources.GetObject("tabDadosFinanceiroContatos.Image"), System.Drawing.Image)
        Me.tabDadosFinanceiroContatos.Name = "tabDadosFinanceiroContatos"
        Me.tabDadosFinanceiroContatos.Size = New System.Drawing.Size(589, 440)
        Me.tabDadosFinanceiroContatos.Text = "Dados Financeiro/Contatos"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.lblNomeBanco)
        Me.LayoutControl4.Controls.Add(Me.btnSetorContatoCadastro)
        Me.LayoutControl4.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl4.Controls.Add(Me.cboSetor)
        Me.LayoutControl4.Controls.Add(Me.txtCodigoBanco)
        Me.LayoutControl4.Controls.Add(Me.btnLimparContato)
        Me.LayoutControl4.Controls.Add(Me.txtValorMinimoEntrega)
        Me.LayoutControl4.Controls.Add(Me.btnPesquisarReceita)
        Me.LayoutControl4.Controls.Add(Me.txtPrazoEntrega)
        Me.LayoutControl4.Controls.Add(Me.cboConexao)
        Me.LayoutControl4.Controls.Add(Me.btnLimpaPlanoReceitas)
        Me.LayoutControl4.Controls.Add(Me.txtDiasPagamento)
        Me.LayoutControl4.Controls.Add(Me.txtIdContato)
        Me.LayoutControl4.Controls.Add(Me.btnTipoContatoCadastro)
        Me.LayoutControl4.Controls.Add(Me.btnPesquisarDespesas)
        Me.LayoutControl4.Controls.Add(Me.grdControlContatosFornecedores)
        Me.LayoutControl4.Controls.Add(Me.txtPlano4Receitas)
        Me.LayoutControl4.Controls.Add(Me.btnLimpaPlanoDespesas)
        Me.LayoutControl4.Controls.Add(Me.txtPlano3Receitas)
        Me.LayoutControl4.Controls.Add(Me.txtPlano2Receitas)
        Me.LayoutControl4.Controls.Add(Me.txtRamalContato)
        Me.LayoutControl4.Controls.Add(Me.txtPlano1Receitas)
        Me.LayoutControl4.Controls.Add(Me.txtTelefoneContato)
        Me.LayoutControl4.Controls.Add(Me.btnAdicionarContato)
        Me.LayoutControl4.Controls.Add(Me.txtDDContato)
        Me.LayoutControl4.Controls.Add(Me.txtPlano3Despesas)
        Me.LayoutControl4.Controls.Add(Me.txtRedeSocialContato)
        Me.LayoutControl4.Controls.Add(Me.cboTipoContato)
        Me.LayoutControl4.Controls.Add(Me.txtPlano1Despesas)
        Me.LayoutControl4.Controls.Add(Me.txtNomeContato)
        Me.LayoutControl4.Controls.Add(Me.txtEmailContato)
        Me.LayoutControl4.Controls.Add(Me.txtPlano4Despesas)
        Me.LayoutControl4.Controls.Add(Me.txtPlano2Despesas)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(730, 133, 250, 350)
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.Root = Me.LayoutControlGroup6
        Me.LayoutControl4.Size = New System.Drawing.Size(589, 440)
        Me.LayoutControl4.TabIndex = 54
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'lblNomeBanco
        '
        Me.lblNomeBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomeBanco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNomeBanco.Location = New System.Drawing.Point(427, 413)
        Me.lblNomeBanco.Name = "lblNomeBanco"
        Me.lblNomeBanco.Size = New System.Drawing.Size(157, 22)
        Me.lblNomeBanco.StyleController = Me.LayoutControl4
        Me.lblNomeBanco.TabIndex = 75
        '
        'btnSetorContatoCadastro
        '
        Me.btnSetorContatoCadastro.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSetorContatoCadastro.Appearance.Options.UseFont = True
        Me.btnSetorContatoCadastro.Image = CType(resources.GetObject("btnSetorContatoCadastro.Image"), System.Drawing.Image)
        Me.btnSetorContatoCadastro.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSetorContatoCadastro.Location = New System.Drawing.Point(205, 152)
        Me.btnSetorContatoCadastro.Name = "btnSetorContatoCadastro"
        Me.btnSetorContatoCadastro.Size = New System.Drawing.Size(379, 36)
        Me.btnSetorContatoCadastro.StyleController = Me.LayoutControl4
        Me.btnSetorContatoCadastro.TabIndex = 44
        Me.btnSetorContatoCadastro.TabStop = False
        Me.btnSetorContatoCadastro.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SimpleButton1.Location = New System.Drawing.Point(391, 413)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(32, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl4
        Me.SimpleButton1.TabIndex = 73
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.ToolTip = "Limpa Planos"
        '
        'cboSetor
        '
        Me.cboSetor.EditValue = ""
        Me.cboSetor.Location = New System.Drawing.Point(105, 168)
        Me.cboSetor.MenuManager = Me.RibbonControl1
        Me.cboSetor.Name = "cboSetor"
        Me.cboSetor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSetor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSetor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cboSetor.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSetor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSetor.Size = New System.Drawing.Size(96, 20)
        Me.cboSetor.StyleController = Me.LayoutControl4
        Me.cboSetor.TabIndex = 43
        Me.cboSetor.TabStop = False
        Me.cboSetor.Visible = False
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.Location = New System.Drawing.Point(327, 413)
        Me.txtCodigoBanco.MenuManager = Me.RibbonControl1
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoBanco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoBanco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoBanco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoBanco.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoBanco.Properties.MaxLength = 100
        Me.txtCodigoBanco.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigoBanco.StyleController = Me.LayoutControl4
        Me.txtCodigoBanco.TabIndex = 71
        '
        'btnLimparContato
        '
        Me.btnLimparContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimparContato.Appearance.Options.UseFont = True
        Me.btnLimparContato.Image = CType(resources.GetObject("btnLimparContato.Image"), System.Drawing.Image)
        Me.btnLimparContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLimparContato.Location = New System.Drawing.Point(493, 126)
        Me.btnLimparContato.Name = "btnLimparContato"
        Me.btnLimparContato.Size = New System.Drawing.Size(32, 22)
        Me.btnLimparContato.StyleController = Me.LayoutControl4
        Me.btnLimparContato.TabIndex = 50
        '
        'txtValorMinimoEntrega
        '
        Me.txtValorMinimoEntrega.Location = New System.Drawing.Point(223, 413)
        Me.txtValorMinimoEntrega.MenuManager = Me.RibbonControl1
        Me.txtValorMinimoEntrega.Name = "txtValorMinimoEntrega"
        Me.txtValorMinimoEntrega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorMinimoEntrega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorMinimoEntrega.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorMinimoEntrega.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorMinimoEntrega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtValorMinimoEntrega.Properties.MaxLength = 100
        Me.txtValorMinimoEntrega.Size = New System.Drawing.Size(100, 20)
        Me.txtValorMinimoEntrega.StyleController = Me.LayoutControl4
        Me.txtValorMinimoEntrega.TabIndex = 70
        '
        'btnPesquisarReceita
        '
        Me.btnPesquisarReceita.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisarReceita.Appearance.Options.UseFont = True
        Me.btnPesquisarReceita.Image = CType(resources.GetObject("btnPesquisarReceita.Image"), System.Drawing.Image)
        Me.btnPesquisarReceita.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPesquisarReceita.Location = New System.Drawing.Point(178, 368)
        Me.btnPesquisarReceita.Name = "btnPesquisarReceita"
        Me.btnPesquisarReceita.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisarReceita.StyleController = Me.LayoutControl4
        Me.btnPesquisarReceita.TabIndex = 64
        Me.btnPesquisarReceita.TabStop = False
        Me.btnPesquisarReceita.ToolTip = "Limpa Planos"
        '
        'txtPrazoEntrega
        '
        Me.txtPrazoEntrega.EnterMoveNextControl = True
        Me.txtPrazoEntrega.Location = New System.Drawing.Point(139, 413)
        Me.txtPrazoEntrega.MenuManager = Me.RibbonControl1
        Me.txtPrazoEntrega.Name = "txtPrazoEntrega"
        Me.txtPrazoEntrega.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrazoEntrega.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPrazoEntrega.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrazoEntrega.Properties.MaxLength = 100
        Me.txtPrazoEntrega.Size = New System.Drawing.Size(80, 20)
        Me.txtPrazoEntrega.StyleController = Me.LayoutControl4
        Me.txtPrazoEntrega.TabIndex = 69
        '
        'cboConexao
        '
        Me.cboConexao.EditValue = ""
        Me.cboConexao.Location = New System.Drawing.Point(5, 168)
        Me.cboConexao.MenuManager = Me.RibbonControl1
        Me.cboConexao.Name = "cboConexao"
        Me.cboConexao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboConexao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboConexao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cboConexao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboConexao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboConexao.Size = New System.Drawing.Size(96, 20)
        Me.cboConexao.StyleController = Me.LayoutControl4
        Me.cboConexao.TabIndex = 42
        Me.cboConexao.TabStop = False
        Me.cboConexao.Visible = False
        '
        'btnLimpaPlanoReceitas
        '
        Me.btnLimpaPlanoReceitas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoReceitas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoReceitas.Image = CType(resources.GetObject("btnLimpaPlanoReceitas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoReceitas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLimpaPlanoReceitas.Location = New System.Drawing.Point(142, 368)
        Me.btnLimpaPlanoReceitas.Name = "btnLimpaPlanoReceitas"
        Me.btnLimpaPlanoReceitas.Size = New System.Drawing.Size(32, 22)
        Me.btnLimpaPlanoReceitas.StyleController = Me.LayoutControl4
        Me.btnLimpaPlanoReceitas.TabIndex = 63
        Me.btnLimpaPlanoReceitas.TabStop = False
        Me.btnLimpaPlanoReceitas.ToolTip = "Limpa Planos"
        '
        'txtDiasPagamento
        '
        Me.txtDiasPagamento.EnterMoveNextControl = True
        Me.txtDiasPagamento.Location = New System.Drawing.Point(5, 413)
        Me.txtDiasPagamento.MenuManager = Me.RibbonControl1
        Me.txtDiasPagamento.Name = "txtDiasPagamento"
        Me.txtDiasPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiasPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiasPagamento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiasPagamento.Properties.MaxLength = 100
        Me.txtDiasPagamento.Size = New System.Drawing.Size(130, 20)
        Me.txtDiasPagamento.StyleController = Me.LayoutControl4
        Me.txtDiasPagamento.TabIndex = 68
        '
        'txtIdContato
        '
        Me.txtIdContato.Location = New System.Drawing.Point(5, 86)
        Me.txtIdContato.MenuManager = Me.RibbonControl1
        Me.txtIdContato.Name = "txtIdContato"
        Me.txtIdContato.Size = New System.Drawing.Size(210, 20)
        Me.txtIdContato.StyleController = Me.LayoutControl4
        Me.txtIdContato.TabIndex = 64
        Me.txtIdContato.Visible = False
        '
        'btnTipoContatoCadastro
        '
        Me.btnTipoContatoCadastro.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTipoContatoCadastro.Appearance.Options.UseFont = True
        Me.btnTipoContatoCadastro.Image = CType(resources.GetObject("btnTipoContatoCadastro.Image"), System.Drawing.Image)
        Me.btnTipoContatoCadastro.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTipoContatoCadastro.Location = New System.Drawing.Point(333, 46)
        Me.btnTipoContatoCadastro.Name = "btnTipoContatoCadastro"
        Me.btnTipoContatoCadastro.Size = New System.Drawing.Size(32, 22)
        Me.btnTipoContatoCadastro.StyleController = Me.LayoutControl4
        Me.btnTipoContatoCadastro.TabIndex = 41
        Me.btnTipoContatoCadastro.TabStop = False
        '
        'btnPesquisarDespesas
        '
        Me.btnPesquisarDespesas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisarDespesas.Appearance.Options.UseFont = True
        Me.btnPesquisarDespesas.Image = CType(resources.GetObject("btnPesquisarDespesas.Image"), System.Drawing.Image)
        Me.btnPesquisarDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPesquisarDespesas.Location = New System.Drawing.Point(177, 295)
        Me.btnPesquisarDespesas.Name = "btnPesquisarDespesas"
        Me.btnPesquisarDespesas.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisarDespesas.StyleController = Me.LayoutControl4
        Me.btnPesquisarDespesas.TabIndex = 57
        Me.btnPesquisarDespesas.TabStop = False
        Me.btnPesquisarDespesas.ToolTip = "Limpa Planos"
        '
        'grdControlContatosFornecedores
        '
        Me.grdControlContatosFornecedores.Location = New System.Drawing.Point(5, 192)
        Me.grdControlContatosFornecedores.MainView = Me.grdViewContatosFornecedores
        Me.grdControlContatosFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlContatosFornecedores.Name = "grdControlContatosFornecedores"
        Me.grdControlContatosFornecedores.Size = New System.Drawing.Size(579, 24)
        Me.grdControlContatosFornecedores.TabIndex = 52
        Me.grdControlContatosFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatosFornecedores})
        '
        'grdViewContatosFornecedores
        '
        Me.grdViewContatosFornecedores.GridControl = Me.grdControlContatosFornecedores
        Me.grdViewContatosFornecedores.Name = "grdViewContatosFornecedores"
        Me.grdViewContatosFornecedores.OptionsView.ShowGroupPanel = False
        '
        'txtPlano4Receitas
        '
        Me.txtPlano4Receitas.EnterMoveNextControl = True
        Me.txtPlano4Receitas.Location = New System.Drawing.Point(461, 368)
        Me.txtPlano4Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Receitas.Name = "txtPlano4Receitas"
        Me.txtPlano4Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Receitas.Properties.ReadOnly = True
        Me.txtPlano4Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Receitas.StyleController = Me.LayoutControl4
        Me.txtPlano4Receitas.TabIndex = 67
        Me.txtPlano4Receitas.TabStop = False
        '
        'btnLimpaPlanoDespesas
        '
        Me.btnLimpaPlanoDespesas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoDespesas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoDespesas.Image = CType(resources.GetObject("btnLimpaPlanoDespesas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLimpaPlanoDespesas.Location = New System.Drawing.Point(141, 295)
        Me.btnLimpaPlanoDespesas.Name = "btnLimpaPlanoDespesas"
        Me.btnLimpaPlanoDespesas.Size = New System.Drawing.Size(32, 22)
        Me.btnLimpaPlanoDespesas.StyleController = Me.LayoutControl4
        Me.btnLimpaPlanoDespesas.TabIndex = 56
        Me.btnLimpaPlanoDespesas.TabStop = False
        Me.btnLimpaPlanoDespesas.ToolTip = "Limpa Planos"
        '
        'txtPlano3Receitas
        '
        Me.txtPlano3Receitas.EnterMoveNextControl = True
        Me.txtPlano3Receitas.Location = New System.Drawing.Point(337, 368)
        Me.txtPlano3Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Receitas.Name = "txtPlano3Receitas"
        Me.txtPlano3Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Receitas.Properties.ReadOnly = True
        Me.txtPlano3Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano3Receitas.StyleController = Me.LayoutControl4
        Me.txtPlano3Receitas.TabIndex = 66
        Me.txtPlano3Receitas.TabStop = False
        '
        'txtPlano2Receitas
        '
        Me.txtPlano2Receitas.EnterMoveNextControl = True
        Me.txtPlano2Receitas.Location = New System.Drawing.Point(214, 368)
        Me.txtPlano2Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Receitas.Name = "txtPlano2Receitas"
        Me.txtPlano2Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Receitas.Properties.ReadOnly = True
        Me.txtPlano2Receitas.Size = New System.Drawing.Size(119, 20)
        Me.txtPlano2Receitas.StyleController = Me.LayoutControl4
        Me.txtPlano2Receitas.TabIndex = 65
        Me.txtPlano2Receitas.TabStop = False
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EditValue = ""
        Me.txtRamalContato.Location = New System.Drawing.Point(489, 46)
        Me.txtRamalContato.MenuManager = Me.RibbonControl1
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRamalContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRamalContato.Properties.MaxLength = 3
        Me.txtRamalContato.Size = New System.Drawing.Size(80, 20)
        Me.txtRamalContato.StyleController = Me.LayoutControl4
        Me.txtRamalContato.TabIndex = 47
        '
        'txtPlano1Receitas
        '
        Me.txtPlano1Receitas.EnterMoveNextControl = True
        Me.txtPlano1Receitas.Location = New System.Drawing.Point(8, 368)
        Me.txtPlano1Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Receitas.Name = "txtPlano1Receitas"
        Me.txtPlano1Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Receitas.Properties.ReadOnly = True
        Me.txtPlano1Receitas.Size = New System.Drawing.Size(130, 20)
        Me.txtPlano1Receitas.StyleController = Me.LayoutControl4
        Me.txtPlano1Receitas.TabIndex = 62
        Me.txtPlano1Receitas.ToolTip = "F2 = Abre a pesquisa de planos de conta."
        '
        'txtTelefoneContato
        '
        Me.txtTelefoneContato.EditValue = ""
        Me.txtTelefoneContato.Location = New System.Drawing.Point(405, 46)
        Me.txtTelefoneContato.MenuManager = Me.RibbonControl1
        Me.txtTelefoneContato.Name = "txtTelefoneContato"
        Me.txtTelefoneContato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTelefoneContato.Properties.Appearance.Options.UseFont = True
        Me.txtTelefoneContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefoneContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTelefoneContato.Properties.MaxLength = 9
        Me.txtTelefoneContato.Size = New System.Drawing.Size(80, 20)
        Me.txtTelefoneContato.StyleController = Me.LayoutControl4
        Me.txtTelefoneContato.TabIndex = 46
        '
        'btnAdicionarContato
        '
        Me.btnAdicionarContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarContato.Appearance.Options.UseFont = True
        Me.btnAdicionarContato.Image = CType(resources.GetObject("btnAdicionarContato.Image"), System.Drawing.Image)
        Me.btnAdicionarContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionarContato.Location = New System.Drawing.Point(529, 126)
        Me.btnAdicionarContato.Name = "btnAdicionarContato"
        Me.btnAdicionarContato.Size = New System.Drawing.Size(32, 22)
        Me.btnAdicionarContato.StyleController = Me.LayoutControl4
        Me.btnAdicionarContato.TabIndex = 51
        '
        'txtDDContato
        '
        Me.txtDDContato.EditValue = ""
        Me.txtDDContato.Location = New System.Drawing.Point(369, 46)
        Me.txtDDContato.MenuManager = Me.RibbonControl1
        Me.txtDDContato.Name = "txtDDContato"
        Me.txtDDContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDDContato.Properties.MaxLength = 3
        Me.txtDDContato.Size = New System.Drawing.Size(32, 20)
        Me.txtDDContato.StyleController = Me.LayoutControl4
        Me.txtDDContato.TabIndex = 45
        '
        'txtPlano3Despesas
        '
        Me.txtPlano3Despesas.EnterMoveNextControl = True
        Me.txtPlano3Despesas.Location = New System.Drawing.Point(337, 295)
        Me.txtPlano3Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Despesas.Name = "txtPlano3Despesas"
        Me.txtPlano3Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Despesas.Properties.ReadOnly = True
        Me.txtPlano3Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano3Despesas.StyleController = Me.LayoutControl4
        Me.txtPlano3Despesas.TabIndex = 59
        Me.txtPlano3Despesas.TabStop = False
        '
        'txtRedeSocialContato
        '
        Me.txtRedeSocialContato.EditValue = ""
        Me.txtRedeSocialContato.Location = New System.Drawing.Point(249, 126)
        Me.txtRedeSocialContato.MenuManager = Me.RibbonControl1
        Me.txtRedeSocialContato.Name = "txtRedeSocialContato"
        Me.txtRedeSocialContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocialContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocialContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocialContato.Properties.MaxLength = 100
        Me.txtRedeSocialContato.Size = New System.Drawing.Size(240, 20)
        Me.txtRedeSocialContato.StyleController = Me.LayoutControl4
        Me.txtRedeSocialContato.TabIndex = 49
        '
        'cboTipoContato
        '
        Me.cboTipoContato.EditValue = ""
        Me.cboTipoContato.Location = New System.Drawing.Point(219, 46)
        Me.cboTipoContato.MenuManager = Me.RibbonControl1
        Me.cboTipoContato.Name = "cboTipoContato"
        Me.cboTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoContato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cboTipoContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTipoContato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoContato.Size = New System.Drawing.Size(110, 20)
        Me.cboTipoContato.StyleController = Me.LayoutControl4
        Me.cboTipoContato.TabIndex = 40
        '
        'txtPlano1Despesas
        '
        Me.txtPlano1Despesas.EnterMoveNextControl = True
        Me.txtPlano1Despesas.Location = New System.Drawing.Point(8, 295)
        Me.txtPlano1Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Despesas.Name = "txtPlano1Despesas"
        Me.txtPlano1Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Despesas.Properties.ReadOnly = True
        Me.txtPlano1Despesas.Size = New System.Drawing.Size(129, 20)
        Me.txtPlano1Despesas.StyleController = Me.LayoutControl4
        Me.txtPlano1Despesas.TabIndex = 55
        Me.txtPlano1Despesas.ToolTip = "F2 = Abre a pesquisa de planos de conta."
        '
        'txtNomeContato
        '
        Me.txtNomeContato.Location = New System.Drawing.Point(5, 46)
        Me.txtNomeContato.MenuManager = Me.RibbonControl1
        Me.txtNomeContato.Name = "txtNomeContato"
        Me.txtNomeContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContato.Size = New System.Drawing.Size(210, 20)
        Me.txtNomeContato.StyleController = Me.LayoutControl4
        Me.txtNomeContato.TabIndex = 39
        '
        'txtEmailContato
        '
        Me.txtEmailContato.EditValue = ""
        Me.txtEmailContato.Location = New System.Drawing.Point(5, 126)
        Me.txtEmailContato.MenuManager = Me.RibbonControl1
        Me.txtEmailContato.Name = "txtEmailContato"
        Me.txtEmailContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmailContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmailContato.Properties.MaxLength = 100
        Me.txtEmailContato.Size = New System.Drawing.Size(240, 20)
        Me.txtEmailContato.StyleController = Me.LayoutControl4
        Me.txtEmailContato.TabIndex = 48
        '
        'txtPlano4Despesas
        '
        Me.txtPlano4Despesas.EnterMoveNextControl = True
        Me.txtPlano4Despesas.Location = New System.Drawing.Point(461, 295)
        Me.txtPlano4Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Despesas.Name = "txtPlano4Despesas"
        Me.txtPlano4Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Despesas.Properties.ReadOnly = True
        Me.txtPlano4Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Despesas.StyleController = Me.LayoutControl4
        Me.txtPlano4Despesas.TabIndex = 60
        Me.txtPlano4Despesas.TabStop = False
        '
        'txtPlano2Despesas
        '
        Me.txtPlano2Despesas.EnterMoveNextControl = True
        Me.txtPlano2Despesas.Location = New System.Drawing.Point(213, 295)
        Me.txtPlano2Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Despesas.Name = "txtPlano2Despesas"
        Me.txtPlano2Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Despesas.Properties.ReadOnly = True
        Me.txtPlano2Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano2Despesas.StyleController = Me.LayoutControl4
    End Sub
End Class
