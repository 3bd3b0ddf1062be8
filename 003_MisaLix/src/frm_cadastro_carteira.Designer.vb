<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_carteira
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_carteira))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.grpBoletoBancario = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cboCarteiraHomologada = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtIdBancoCarteira = New DevExpress.XtraEditors.TextEdit
        Me.lblNomeCarteira = New DevExpress.XtraEditors.LabelControl
        Me.txtNomeCarteira = New DevExpress.XtraEditors.TextEdit
        Me.txtMulta = New DevExpress.XtraEditors.TextEdit
        Me.txtProtestar = New DevExpress.XtraEditors.TextEdit
        Me.txtMensagem1 = New DevExpress.XtraEditors.TextEdit
        Me.txtMensagem2 = New DevExpress.XtraEditors.TextEdit
        Me.cboCarteira = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboInstituicao1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboInstituicao2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboAceito = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboEspDoc = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cboInstituicaoHomologadas = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtMensagem3 = New DevExpress.XtraEditors.TextEdit
        Me.txtJurasMora = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.grdControlCarteira = New DevExpress.XtraGrid.GridControl
        Me.grdViewCarteira = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoletoBancario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoletoBancario.SuspendLayout()
        CType(Me.cboCarteiraHomologada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdBancoCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMulta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProtestar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicao1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicao2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEspDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicaoHomologadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJurasMora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.BarStaticItem1, Me.btnImprimir, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(760, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar(F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 5
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 6
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5})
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
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 581)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(760, 25)
        '
        'grpBoletoBancario
        '
        Me.grpBoletoBancario.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBoletoBancario.AppearanceCaption.Image = CType(resources.GetObject("grpBoletoBancario.AppearanceCaption.Image"), System.Drawing.Image)
        Me.grpBoletoBancario.AppearanceCaption.Options.UseFont = True
        Me.grpBoletoBancario.AppearanceCaption.Options.UseImage = True
        Me.grpBoletoBancario.CaptionImage = CType(resources.GetObject("grpBoletoBancario.CaptionImage"), System.Drawing.Image)
        Me.grpBoletoBancario.CaptionImageLocation = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl1)
        Me.grpBoletoBancario.Controls.Add(Me.cboCarteiraHomologada)
        Me.grpBoletoBancario.Controls.Add(Me.txtIdBancoCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.lblNomeCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.txtNomeCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.txtMulta)
        Me.grpBoletoBancario.Controls.Add(Me.txtProtestar)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem1)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem2)
        Me.grpBoletoBancario.Controls.Add(Me.cboCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicao1)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicao2)
        Me.grpBoletoBancario.Controls.Add(Me.cboAceito)
        Me.grpBoletoBancario.Controls.Add(Me.cboEspDoc)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicaoHomologadas)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl24)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl23)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl22)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl21)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl20)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl19)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl18)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl17)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl16)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl15)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl12)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl11)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl10)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem3)
        Me.grpBoletoBancario.Controls.Add(Me.txtJurasMora)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl5)
        Me.grpBoletoBancario.Location = New System.Drawing.Point(12, 121)
        Me.grpBoletoBancario.Name = "grpBoletoBancario"
        Me.grpBoletoBancario.Size = New System.Drawing.Size(738, 241)
        Me.grpBoletoBancario.TabIndex = 0
        Me.grpBoletoBancario.Text = "Boleto Bancário"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(356, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Carteiras Homologadas"
        '
        'cboCarteiraHomologada
        '
        Me.cboCarteiraHomologada.EnterMoveNextControl = True
        Me.cboCarteiraHomologada.Location = New System.Drawing.Point(356, 43)
        Me.cboCarteiraHomologada.MenuManager = Me.RibbonControl1
        Me.cboCarteiraHomologada.Name = "cboCarteiraHomologada"
        Me.cboCarteiraHomologada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCarteiraHomologada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCarteiraHomologada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCarteiraHomologada.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCarteiraHomologada.Size = New System.Drawing.Size(140, 20)
        Me.cboCarteiraHomologada.TabIndex = 3
        '
        'txtIdBancoCarteira
        '
        Me.txtIdBancoCarteira.Location = New System.Drawing.Point(106, 20)
        Me.txtIdBancoCarteira.MenuManager = Me.RibbonControl1
        Me.txtIdBancoCarteira.Name = "txtIdBancoCarteira"
        Me.txtIdBancoCarteira.Size = New System.Drawing.Size(100, 20)
        Me.txtIdBancoCarteira.TabIndex = 23
        Me.txtIdBancoCarteira.Visible = False
        '
        'lblNomeCarteira
        '
        Me.lblNomeCarteira.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCarteira.Location = New System.Drawing.Point(6, 27)
        Me.lblNomeCarteira.Name = "lblNomeCarteira"
        Me.lblNomeCarteira.Size = New System.Drawing.Size(81, 13)
        Me.lblNomeCarteira.TabIndex = 22
        Me.lblNomeCarteira.Text = "Nome Carteira"
        '
        'txtNomeCarteira
        '
        Me.txtNomeCarteira.EnterMoveNextControl = True
        Me.txtNomeCarteira.Location = New System.Drawing.Point(6, 43)
        Me.txtNomeCarteira.MenuManager = Me.RibbonControl1
        Me.txtNomeCarteira.Name = "txtNomeCarteira"
        Me.txtNomeCarteira.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeCarteira.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeCarteira.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeCarteira.Properties.MaxLength = 100
        Me.txtNomeCarteira.Size = New System.Drawing.Size(200, 20)
        Me.txtNomeCarteira.TabIndex = 1
        '
        'txtMulta
        '
        Me.txtMulta.EnterMoveNextControl = True
        Me.txtMulta.Location = New System.Drawing.Point(356, 87)
        Me.txtMulta.MenuManager = Me.RibbonControl1
        Me.txtMulta.Name = "txtMulta"
        Me.txtMulta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMulta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMulta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMulta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMulta.Size = New System.Drawing.Size(106, 20)
        Me.txtMulta.TabIndex = 10
        '
        'txtProtestar
        '
        Me.txtProtestar.EnterMoveNextControl = True
        Me.txtProtestar.Location = New System.Drawing.Point(551, 87)
        Me.txtProtestar.MenuManager = Me.RibbonControl1
        Me.txtProtestar.Name = "txtProtestar"
        Me.txtProtestar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtProtestar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtProtestar.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtProtestar.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtProtestar.Size = New System.Drawing.Size(63, 20)
        Me.txtProtestar.TabIndex = 11
        '
        'txtMensagem1
        '
        Me.txtMensagem1.EnterMoveNextControl = True
        Me.txtMensagem1.Location = New System.Drawing.Point(5, 132)
        Me.txtMensagem1.MenuManager = Me.RibbonControl1
        Me.txtMensagem1.Name = "txtMensagem1"
        Me.txtMensagem1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem1.Properties.MaxLength = 50
        Me.txtMensagem1.Size = New System.Drawing.Size(681, 20)
        Me.txtMensagem1.TabIndex = 12
        '
        'txtMensagem2
        '
        Me.txtMensagem2.EnterMoveNextControl = True
        Me.txtMensagem2.Location = New System.Drawing.Point(5, 174)
        Me.txtMensagem2.MenuManager = Me.RibbonControl1
        Me.txtMensagem2.Name = "txtMensagem2"
        Me.txtMensagem2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem2.Properties.MaxLength = 50
        Me.txtMensagem2.Size = New System.Drawing.Size(681, 20)
        Me.txtMensagem2.TabIndex = 13
        '
        'cboCarteira
        '
        Me.cboCarteira.EnterMoveNextControl = True
        Me.cboCarteira.Location = New System.Drawing.Point(502, 43)
        Me.cboCarteira.MenuManager = Me.RibbonControl1
        Me.cboCarteira.Name = "cboCarteira"
        Me.cboCarteira.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCarteira.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCarteira.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCarteira.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCarteira.Size = New System.Drawing.Size(100, 20)
        Me.cboCarteira.TabIndex = 4
        '
        'cboInstituicao1
        '
        Me.cboInstituicao1.EnterMoveNextControl = True
        Me.cboInstituicao1.Location = New System.Drawing.Point(608, 43)
        Me.cboInstituicao1.MenuManager = Me.RibbonControl1
        Me.cboInstituicao1.Name = "cboInstituicao1"
        Me.cboInstituicao1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicao1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicao1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicao1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicao1.Size = New System.Drawing.Size(100, 20)
        Me.cboInstituicao1.TabIndex = 5
        '
        'cboInstituicao2
        '
        Me.cboInstituicao2.EnterMoveNextControl = True
        Me.cboInstituicao2.Location = New System.Drawing.Point(10, 87)
        Me.cboInstituicao2.MenuManager = Me.RibbonControl1
        Me.cboInstituicao2.Name = "cboInstituicao2"
        Me.cboInstituicao2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicao2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicao2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicao2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicao2.Size = New System.Drawing.Size(100, 20)
        Me.cboInstituicao2.TabIndex = 6
        '
        'cboAceito
        '
        Me.cboAceito.EnterMoveNextControl = True
        Me.cboAceito.Location = New System.Drawing.Point(116, 87)
        Me.cboAceito.MenuManager = Me.RibbonControl1
        Me.cboAceito.Name = "cboAceito"
        Me.cboAceito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboAceito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboAceito.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAceito.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAceito.Size = New System.Drawing.Size(36, 20)
        Me.cboAceito.TabIndex = 7
        '
        'cboEspDoc
        '
        Me.cboEspDoc.EnterMoveNextControl = True
        Me.cboEspDoc.Location = New System.Drawing.Point(158, 87)
        Me.cboEspDoc.MenuManager = Me.RibbonControl1
        Me.cboEspDoc.Name = "cboEspDoc"
        Me.cboEspDoc.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEspDoc.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEspDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEspDoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEspDoc.Size = New System.Drawing.Size(80, 20)
        Me.cboEspDoc.TabIndex = 8
        '
        'cboInstituicaoHomologadas
        '
        Me.cboInstituicaoHomologadas.EnterMoveNextControl = True
        Me.cboInstituicaoHomologadas.Location = New System.Drawing.Point(212, 43)
        Me.cboInstituicaoHomologadas.MenuManager = Me.RibbonControl1
        Me.cboInstituicaoHomologadas.Name = "cboInstituicaoHomologadas"
        Me.cboInstituicaoHomologadas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicaoHomologadas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicaoHomologadas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicaoHomologadas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicaoHomologadas.Size = New System.Drawing.Size(140, 20)
        Me.cboInstituicaoHomologadas.TabIndex = 2
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Location = New System.Drawing.Point(10, 73)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl24.TabIndex = 20
        Me.LabelControl24.Text = "2° Instrução"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Location = New System.Drawing.Point(116, 73)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl23.TabIndex = 19
        Me.LabelControl23.Text = "Aceito"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Location = New System.Drawing.Point(158, 73)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl22.TabIndex = 18
        Me.LabelControl22.Text = "Esp. Doc"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(465, 93)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl21.TabIndex = 17
        Me.LabelControl21.Text = "Após Vencimento"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(617, 93)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl20.TabIndex = 16
        Me.LabelControl20.Text = "dias após o vencimento"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Location = New System.Drawing.Point(502, 27)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl19.TabIndex = 15
        Me.LabelControl19.Text = "Carteira"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Location = New System.Drawing.Point(244, 73)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl18.TabIndex = 14
        Me.LabelControl18.Text = "Juras Mora(am)%"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Location = New System.Drawing.Point(356, 73)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Text = "Multa %"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Location = New System.Drawing.Point(5, 118)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl16.TabIndex = 12
        Me.LabelControl16.Text = "Mensagem 1 (Max 50 caracteres)"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Location = New System.Drawing.Point(5, 202)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Text = "Mensagem 3 (Max 50 caracteres)"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Location = New System.Drawing.Point(5, 160)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl12.TabIndex = 10
        Me.LabelControl12.Text = "Mensagem 2 (Max 50 caracteres)"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(551, 73)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl11.TabIndex = 9
        Me.LabelControl11.Text = "Protestar"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(608, 27)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "1° Instrução"
        '
        'txtMensagem3
        '
        Me.txtMensagem3.Location = New System.Drawing.Point(5, 216)
        Me.txtMensagem3.MenuManager = Me.RibbonControl1
        Me.txtMensagem3.Name = "txtMensagem3"
        Me.txtMensagem3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem3.Properties.MaxLength = 50
        Me.txtMensagem3.Size = New System.Drawing.Size(681, 20)
        Me.txtMensagem3.TabIndex = 14
        '
        'txtJurasMora
        '
        Me.txtJurasMora.EnterMoveNextControl = True
        Me.txtJurasMora.Location = New System.Drawing.Point(244, 87)
        Me.txtJurasMora.MenuManager = Me.RibbonControl1
        Me.txtJurasMora.Name = "txtJurasMora"
        Me.txtJurasMora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtJurasMora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtJurasMora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtJurasMora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJurasMora.Size = New System.Drawing.Size(106, 20)
        Me.txtJurasMora.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(212, 27)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Instituições"
        '
        'grdControlCarteira
        '
        Me.grdControlCarteira.Location = New System.Drawing.Point(12, 368)
        Me.grdControlCarteira.MainView = Me.grdViewCarteira
        Me.grdControlCarteira.MenuManager = Me.RibbonControl1
        Me.grdControlCarteira.Name = "grdControlCarteira"
        Me.grdControlCarteira.Size = New System.Drawing.Size(738, 200)
        Me.grdControlCarteira.TabIndex = 15
        Me.grdControlCarteira.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCarteira})
        '
        'grdViewCarteira
        '
        Me.grdViewCarteira.GridControl = Me.grdControlCarteira
        Me.grdViewCarteira.Name = "grdViewCarteira"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_carteira
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 606)
        Me.Controls.Add(Me.grdControlCarteira)
        Me.Controls.Add(Me.grpBoletoBancario)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_cadastro_carteira"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carteira"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBoletoBancario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoletoBancario.ResumeLayout(False)
        Me.grpBoletoBancario.PerformLayout()
        CType(Me.cboCarteiraHomologada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdBancoCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMulta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProtestar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicao1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicao2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEspDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicaoHomologadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJurasMora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents grpBoletoBancario As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMulta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProtestar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMensagem1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMensagem2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboCarteira As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInstituicao1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInstituicao2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboAceito As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboEspDoc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInstituicaoHomologadas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMensagem3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJurasMora As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlCarteira As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCarteira As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblNomeCarteira As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomeCarteira As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdBancoCarteira As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCarteiraHomologada As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
