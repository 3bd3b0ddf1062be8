<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_IcmsCupomFiscal
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_IcmsCupomFiscal))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.txtAliquota = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtpICMSST = New DevExpress.XtraEditors.TextEdit()
        Me.txtpRedBCST = New DevExpress.XtraEditors.TextEdit()
        Me.txtpMVAST = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNaturezaOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopFora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfopDentro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.painelBC = New DevExpress.XtraEditors.PanelControl()
        Me.txtDiferimento = New DevExpress.XtraEditors.TextEdit()
        Me.cmbDesoneracao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPercentualReducaoBc = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsgIcms = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCampoMsg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPercentualReducaoBC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciComboMotivoDesoneracao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDiferimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopDentro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCfopFora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaturezaOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPainelBc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipRedBCST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipICMSST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipMVAST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.txtAliquota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtpICMSST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpRedBCST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpMVAST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiferimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDesoneracao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualReducaoBc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsgIcms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCampoMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPercentualReducaoBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComboMotivoDesoneracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDiferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPainelBc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipRedBCST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipICMSST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipMVAST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAliquota
        '
        Me.txtAliquota.EnterMoveNextControl = True
        Me.txtAliquota.Location = New System.Drawing.Point(7, 23)
        Me.txtAliquota.Name = "txtAliquota"
        Me.txtAliquota.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquota.Properties.Appearance.Options.UseFont = True
        Me.txtAliquota.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquota.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquota.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquota.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquota.Size = New System.Drawing.Size(127, 20)
        Me.txtAliquota.StyleController = Me.LayoutControl1
        Me.txtAliquota.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtpICMSST)
        Me.LayoutControl1.Controls.Add(Me.txtpRedBCST)
        Me.LayoutControl1.Controls.Add(Me.txtpMVAST)
        Me.LayoutControl1.Controls.Add(Me.cmbNaturezaOperacao)
        Me.LayoutControl1.Controls.Add(Me.cmbCfopFora)
        Me.LayoutControl1.Controls.Add(Me.cmbCfopDentro)
        Me.LayoutControl1.Controls.Add(Me.painelBC)
        Me.LayoutControl1.Controls.Add(Me.txtDiferimento)
        Me.LayoutControl1.Controls.Add(Me.cmbDesoneracao)
        Me.LayoutControl1.Controls.Add(Me.txtPercentualReducaoBc)
        Me.LayoutControl1.Controls.Add(Me.txtMsgIcms)
        Me.LayoutControl1.Controls.Add(Me.txtAliquota)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 117, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(861, 203)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtpICMSST
        '
        Me.txtpICMSST.Location = New System.Drawing.Point(377, 103)
        Me.txtpICMSST.Name = "txtpICMSST"
        Me.txtpICMSST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpICMSST.Properties.Appearance.Options.UseFont = True
        Me.txtpICMSST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpICMSST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpICMSST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpICMSST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpICMSST.Size = New System.Drawing.Size(292, 20)
        Me.txtpICMSST.StyleController = Me.LayoutControl1
        Me.txtpICMSST.TabIndex = 11
        '
        'txtpRedBCST
        '
        Me.txtpRedBCST.Location = New System.Drawing.Point(192, 103)
        Me.txtpRedBCST.Name = "txtpRedBCST"
        Me.txtpRedBCST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpRedBCST.Properties.Appearance.Options.UseFont = True
        Me.txtpRedBCST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpRedBCST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpRedBCST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpRedBCST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpRedBCST.Size = New System.Drawing.Size(181, 20)
        Me.txtpRedBCST.StyleController = Me.LayoutControl1
        Me.txtpRedBCST.TabIndex = 10
        Me.txtpRedBCST.ToolTip = "Percentual da Redução de BC do ICMS ST " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtpMVAST
        '
        Me.txtpMVAST.Location = New System.Drawing.Point(7, 103)
        Me.txtpMVAST.Name = "txtpMVAST"
        Me.txtpMVAST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpMVAST.Properties.Appearance.Options.UseFont = True
        Me.txtpMVAST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpMVAST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpMVAST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpMVAST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpMVAST.Size = New System.Drawing.Size(181, 20)
        Me.txtpMVAST.StyleController = Me.LayoutControl1
        Me.txtpMVAST.TabIndex = 9
        Me.txtpMVAST.ToolTip = "Percentual da margem de valor Adicionado do ICMS ST " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmbNaturezaOperacao
        '
        Me.cmbNaturezaOperacao.Location = New System.Drawing.Point(220, 63)
        Me.cmbNaturezaOperacao.Name = "cmbNaturezaOperacao"
        Me.cmbNaturezaOperacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNaturezaOperacao.Properties.Appearance.Options.UseFont = True
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNaturezaOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNaturezaOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNaturezaOperacao.Size = New System.Drawing.Size(449, 20)
        Me.cmbNaturezaOperacao.StyleController = Me.LayoutControl1
        Me.cmbNaturezaOperacao.TabIndex = 8
        '
        'cmbCfopFora
        '
        Me.cmbCfopFora.EnterMoveNextControl = True
        Me.cmbCfopFora.Location = New System.Drawing.Point(549, 23)
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfopFora.Properties.Appearance.Options.UseFont = True
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopFora.Properties.MaxLength = 4
        Me.cmbCfopFora.Size = New System.Drawing.Size(120, 20)
        Me.cmbCfopFora.StyleController = Me.LayoutControl1
        Me.cmbCfopFora.TabIndex = 7
        '
        'cmbCfopDentro
        '
        Me.cmbCfopDentro.EnterMoveNextControl = True
        Me.cmbCfopDentro.Location = New System.Drawing.Point(425, 23)
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfopDentro.Properties.Appearance.Options.UseFont = True
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfopDentro.Properties.MaxLength = 4
        Me.cmbCfopDentro.Size = New System.Drawing.Size(120, 20)
        Me.cmbCfopDentro.StyleController = Me.LayoutControl1
        Me.cmbCfopDentro.TabIndex = 6
        '
        'painelBC
        '
        Me.painelBC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.painelBC.Location = New System.Drawing.Point(673, 7)
        Me.painelBC.Name = "painelBC"
        Me.painelBC.Size = New System.Drawing.Size(181, 166)
        Me.painelBC.TabIndex = 5
        '
        'txtDiferimento
        '
        Me.txtDiferimento.EnterMoveNextControl = True
        Me.txtDiferimento.Location = New System.Drawing.Point(299, 23)
        Me.txtDiferimento.Name = "txtDiferimento"
        Me.txtDiferimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiferimento.Properties.Appearance.Options.UseFont = True
        Me.txtDiferimento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiferimento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiferimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiferimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiferimento.Size = New System.Drawing.Size(122, 20)
        Me.txtDiferimento.StyleController = Me.LayoutControl1
        Me.txtDiferimento.TabIndex = 2
        '
        'cmbDesoneracao
        '
        Me.cmbDesoneracao.EnterMoveNextControl = True
        Me.cmbDesoneracao.Location = New System.Drawing.Point(7, 63)
        Me.cmbDesoneracao.Name = "cmbDesoneracao"
        Me.cmbDesoneracao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDesoneracao.Properties.Appearance.Options.UseFont = True
        Me.cmbDesoneracao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbDesoneracao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbDesoneracao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDesoneracao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDesoneracao.Size = New System.Drawing.Size(209, 20)
        Me.cmbDesoneracao.StyleController = Me.LayoutControl1
        Me.cmbDesoneracao.TabIndex = 3
        '
        'txtPercentualReducaoBc
        '
        Me.txtPercentualReducaoBc.EnterMoveNextControl = True
        Me.txtPercentualReducaoBc.Location = New System.Drawing.Point(138, 23)
        Me.txtPercentualReducaoBc.Name = "txtPercentualReducaoBc"
        Me.txtPercentualReducaoBc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercentualReducaoBc.Properties.Appearance.Options.UseFont = True
        Me.txtPercentualReducaoBc.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentualReducaoBc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPercentualReducaoBc.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualReducaoBc.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualReducaoBc.Size = New System.Drawing.Size(157, 20)
        Me.txtPercentualReducaoBc.StyleController = Me.LayoutControl1
        Me.txtPercentualReducaoBc.TabIndex = 1
        '
        'txtMsgIcms
        '
        Me.txtMsgIcms.Location = New System.Drawing.Point(7, 143)
        Me.txtMsgIcms.Name = "txtMsgIcms"
        Me.txtMsgIcms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMsgIcms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMsgIcms.Size = New System.Drawing.Size(662, 53)
        Me.txtMsgIcms.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Mensagem Obrigatória"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.txtMsgIcms.SuperTip = SuperToolTip1
        Me.txtMsgIcms.TabIndex = 4
        Me.txtMsgIcms.UseOptimizedRendering = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.lciCampoMsg, Me.lciPercentualReducaoBC, Me.lciComboMotivoDesoneracao, Me.lciDiferimento, Me.lciCfopDentro, Me.lciCfopFora, Me.lciNaturezaOperacao, Me.lciPainelBc, Me.lcipRedBCST, Me.lcipICMSST, Me.lcipMVAST})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(861, 203)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquota
        Me.lciAliquotaImposto.CustomizationFormText = "Aliquota Imposto"
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MaxSize = New System.Drawing.Size(154, 40)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(131, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(131, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Aliquota Imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciCampoMsg
        '
        Me.lciCampoMsg.Control = Me.txtMsgIcms
        Me.lciCampoMsg.CustomizationFormText = "Mensagem Obrigatória NFe."
        Me.lciCampoMsg.Location = New System.Drawing.Point(0, 120)
        Me.lciCampoMsg.MaxSize = New System.Drawing.Size(0, 120)
        Me.lciCampoMsg.MinSize = New System.Drawing.Size(185, 36)
        Me.lciCampoMsg.Name = "lciCampoMsg"
        Me.lciCampoMsg.Size = New System.Drawing.Size(666, 73)
        Me.lciCampoMsg.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCampoMsg.Text = "Mensagem Obrigatória NFe."
        Me.lciCampoMsg.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCampoMsg.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciPercentualReducaoBC
        '
        Me.lciPercentualReducaoBC.Control = Me.txtPercentualReducaoBc
        Me.lciPercentualReducaoBC.CustomizationFormText = "Percentual da Redução de BC"
        Me.lciPercentualReducaoBC.Location = New System.Drawing.Point(131, 0)
        Me.lciPercentualReducaoBC.MaxSize = New System.Drawing.Size(174, 40)
        Me.lciPercentualReducaoBC.MinSize = New System.Drawing.Size(119, 40)
        Me.lciPercentualReducaoBC.Name = "lciPercentualReducaoBC"
        Me.lciPercentualReducaoBC.Size = New System.Drawing.Size(161, 40)
        Me.lciPercentualReducaoBC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPercentualReducaoBC.Text = "Percentual da Redução de BC"
        Me.lciPercentualReducaoBC.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPercentualReducaoBC.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciComboMotivoDesoneracao
        '
        Me.lciComboMotivoDesoneracao.Control = Me.cmbDesoneracao
        Me.lciComboMotivoDesoneracao.CustomizationFormText = "Motivo da desoneração do ICMS"
        Me.lciComboMotivoDesoneracao.Location = New System.Drawing.Point(0, 40)
        Me.lciComboMotivoDesoneracao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciComboMotivoDesoneracao.MinSize = New System.Drawing.Size(1, 1)
        Me.lciComboMotivoDesoneracao.Name = "lciComboMotivoDesoneracao"
        Me.lciComboMotivoDesoneracao.Size = New System.Drawing.Size(213, 40)
        Me.lciComboMotivoDesoneracao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComboMotivoDesoneracao.Text = "Motivo da desoneração do ICMS"
        Me.lciComboMotivoDesoneracao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComboMotivoDesoneracao.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciDiferimento
        '
        Me.lciDiferimento.Control = Me.txtDiferimento
        Me.lciDiferimento.CustomizationFormText = "Percentual do diferimento"
        Me.lciDiferimento.Location = New System.Drawing.Point(292, 0)
        Me.lciDiferimento.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDiferimento.MinSize = New System.Drawing.Size(1, 1)
        Me.lciDiferimento.Name = "lciDiferimento"
        Me.lciDiferimento.Size = New System.Drawing.Size(126, 40)
        Me.lciDiferimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDiferimento.Text = "Percentual do diferimento"
        Me.lciDiferimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDiferimento.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciCfopDentro
        '
        Me.lciCfopDentro.Control = Me.cmbCfopDentro
        Me.lciCfopDentro.CustomizationFormText = "Cfop Dentro Estado"
        Me.lciCfopDentro.Location = New System.Drawing.Point(418, 0)
        Me.lciCfopDentro.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCfopDentro.MinSize = New System.Drawing.Size(124, 40)
        Me.lciCfopDentro.Name = "lciCfopDentro"
        Me.lciCfopDentro.Size = New System.Drawing.Size(124, 40)
        Me.lciCfopDentro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopDentro.Text = "Cfop Dentro Estado"
        Me.lciCfopDentro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopDentro.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciCfopFora
        '
        Me.lciCfopFora.Control = Me.cmbCfopFora
        Me.lciCfopFora.CustomizationFormText = "Cfop Fora Estado"
        Me.lciCfopFora.Location = New System.Drawing.Point(542, 0)
        Me.lciCfopFora.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCfopFora.MinSize = New System.Drawing.Size(124, 40)
        Me.lciCfopFora.Name = "lciCfopFora"
        Me.lciCfopFora.Size = New System.Drawing.Size(124, 40)
        Me.lciCfopFora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCfopFora.Text = "Cfop Fora Estado"
        Me.lciCfopFora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCfopFora.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciNaturezaOperacao
        '
        Me.lciNaturezaOperacao.Control = Me.cmbNaturezaOperacao
        Me.lciNaturezaOperacao.CustomizationFormText = "Natureza Operação"
        Me.lciNaturezaOperacao.Location = New System.Drawing.Point(213, 40)
        Me.lciNaturezaOperacao.Name = "lciNaturezaOperacao"
        Me.lciNaturezaOperacao.Size = New System.Drawing.Size(453, 40)
        Me.lciNaturezaOperacao.Text = "Natureza Operação"
        Me.lciNaturezaOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNaturezaOperacao.TextSize = New System.Drawing.Size(181, 13)
        '
        'lciPainelBc
        '
        Me.lciPainelBc.Control = Me.painelBC
        Me.lciPainelBc.CustomizationFormText = "lciPainelBc"
        Me.lciPainelBc.Location = New System.Drawing.Point(666, 0)
        Me.lciPainelBc.MaxSize = New System.Drawing.Size(0, 170)
        Me.lciPainelBc.MinSize = New System.Drawing.Size(185, 40)
        Me.lciPainelBc.Name = "lciPainelBc"
        Me.lciPainelBc.Size = New System.Drawing.Size(185, 193)
        Me.lciPainelBc.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPainelBc.Text = "lciPainelBc"
        Me.lciPainelBc.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPainelBc.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPainelBc.TextToControlDistance = 0
        Me.lciPainelBc.TextVisible = False
        '
        'lcipRedBCST
        '
        Me.lcipRedBCST.Control = Me.txtpRedBCST
        Me.lcipRedBCST.CustomizationFormText = "Percentual da Redução BC ST"
        Me.lcipRedBCST.Location = New System.Drawing.Point(185, 80)
        Me.lcipRedBCST.MinSize = New System.Drawing.Size(185, 40)
        Me.lcipRedBCST.Name = "lcipRedBCST"
        Me.lcipRedBCST.Size = New System.Drawing.Size(185, 40)
        Me.lcipRedBCST.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcipRedBCST.Text = "Percentual da Redução BC ST"
        Me.lcipRedBCST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipRedBCST.TextSize = New System.Drawing.Size(181, 13)
        '
        'lcipICMSST
        '
        Me.lcipICMSST.Control = Me.txtpICMSST
        Me.lcipICMSST.CustomizationFormText = "Alíquota do imposto do ICMS ST"
        Me.lcipICMSST.Location = New System.Drawing.Point(370, 80)
        Me.lcipICMSST.Name = "lcipICMSST"
        Me.lcipICMSST.Size = New System.Drawing.Size(296, 40)
        Me.lcipICMSST.Text = "Alíquota do imposto do ICMS ST"
        Me.lcipICMSST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipICMSST.TextSize = New System.Drawing.Size(181, 13)
        '
        'lcipMVAST
        '
        Me.lcipMVAST.Control = Me.txtpMVAST
        Me.lcipMVAST.CustomizationFormText = "Valor Adicionado do ICMS ST"
        Me.lcipMVAST.Location = New System.Drawing.Point(0, 80)
        Me.lcipMVAST.MinSize = New System.Drawing.Size(185, 40)
        Me.lcipMVAST.Name = "lcipMVAST"
        Me.lcipMVAST.Size = New System.Drawing.Size(185, 40)
        Me.lcipMVAST.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcipMVAST.Text = "Valor Adicionado do ICMS ST"
        Me.lcipMVAST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipMVAST.TextSize = New System.Drawing.Size(181, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_IcmsCupomFiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 203)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_IcmsCupomFiscal"
        Me.Text = "frm_IcmsCupomFiscal"
        CType(Me.txtAliquota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtpICMSST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpRedBCST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpMVAST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiferimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDesoneracao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualReducaoBc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsgIcms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCampoMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPercentualReducaoBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComboMotivoDesoneracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDiferimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopDentro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCfopFora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPainelBc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcipRedBCST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcipICMSST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcipMVAST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtAliquota As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtMsgIcms As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampoMsg As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPercentualReducaoBc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPercentualReducaoBC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbDesoneracao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciComboMotivoDesoneracao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDiferimento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciDiferimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents painelBC As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPainelBc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbCfopFora As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfopDentro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciCfopDentro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCfopFora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbNaturezaOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciNaturezaOperacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtpMVAST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcipMVAST As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtpRedBCST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcipRedBCST As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtpICMSST As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcipICMSST As DevExpress.XtraLayout.LayoutControlItem
End Class
