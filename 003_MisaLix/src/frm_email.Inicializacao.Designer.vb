Imports DevExpress.LookAndFeel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors.Repository

Partial Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_email))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnEnviar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGW = New DevExpress.XtraBars.BarStaticItem()
        Me.btnVerificarPreenchimento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupEnviar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.btnGravaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCarregaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.chkReceberCopia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReceberConfirmacaoEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlCotacaoFornecedorEnvio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacaoFornecedorEnvio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFornecedoresCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCopia = New DevExpress.XtraEditors.TextEdit()
        Me.txtRementente = New DevExpress.XtraEditors.TextEdit()
        Me.txtAssunto = New DevExpress.XtraEditors.TextEdit()
        Me.lblDestinatario = New DevExpress.XtraEditors.LabelControl()
        Me.lblCopia = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemetente = New DevExpress.XtraEditors.LabelControl()
        Me.lblAssunto = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Envio = New DevExpress.XtraTab.XtraTabPage()
        Me.txtLink = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtCorpoEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.Aba_Recepcao = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Aba_Preenchidas = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlProdutoPreenchidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoPreenchidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPreenchidas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPreenchidas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkUltimoValor = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReceberCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReceberConfirmacaoEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCotacaoFornecedorEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCotacaoFornecedorEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedoresCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedoresCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRementente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Envio.SuspendLayout()
        CType(Me.txtLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCorpoEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Recepcao.SuspendLayout()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Preenchidas.SuspendLayout()
        CType(Me.grdControlProdutoPreenchidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoPreenchidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPreenchidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPreenchidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUltimoValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnEnviar, Me.btnVoltar, Me.bsItemGW, Me.btnVerificarPreenchimento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(993, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnEnviar
        '
        Me.btnEnviar.Caption = "Enviar(F5)"
        Me.btnEnviar.Glyph = CType(resources.GetObject("btnEnviar.Glyph"), System.Drawing.Image)
        Me.btnEnviar.Id = 1
        Me.btnEnviar.LargeGlyph = CType(resources.GetObject("btnEnviar.LargeGlyph"), System.Drawing.Image)
        Me.btnEnviar.Name = "btnEnviar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 2
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bsItemGW
        '
        Me.bsItemGW.Caption = "Gw"
        Me.bsItemGW.Id = 3
        Me.bsItemGW.Name = "bsItemGW"
        Me.bsItemGW.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnVerificarPreenchimento
        '
        Me.btnVerificarPreenchimento.Caption = "Verificar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Preenchimento"
        Me.btnVerificarPreenchimento.Glyph = CType(resources.GetObject("btnVerificarPreenchimento.Glyph"), System.Drawing.Image)
        Me.btnVerificarPreenchimento.Id = 4
        Me.btnVerificarPreenchimento.LargeGlyph = CType(resources.GetObject("btnVerificarPreenchimento.LargeGlyph"), System.Drawing.Image)
        Me.btnVerificarPreenchimento.Name = "btnVerificarPreenchimento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupEnviar, Me.RibbonPageGroup1, Me.rpGroupVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpGroupEnviar
        '
        Me.rpGroupEnviar.AllowTextClipping = False
        Me.rpGroupEnviar.ItemLinks.Add(Me.btnEnviar)
        Me.rpGroupEnviar.Name = "rpGroupEnviar"
        Me.rpGroupEnviar.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVerificarPreenchimento)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'rpGroupVoltar
        '
        Me.rpGroupVoltar.AllowTextClipping = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGW)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 629)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(993, 25)
        '
        'btnGravaFavorito
        '
        Me.btnGravaFavorito.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravaFavorito.Appearance.Options.UseFont = True
        Me.btnGravaFavorito.Image = CType(resources.GetObject("btnGravaFavorito.Image"), System.Drawing.Image)
        Me.btnGravaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaFavorito.Location = New System.Drawing.Point(455, 10)
        Me.btnGravaFavorito.Name = "btnGravaFavorito"
        Me.btnGravaFavorito.Size = New System.Drawing.Size(34, 22)
        Me.btnGravaFavorito.TabIndex = 30
        Me.btnGravaFavorito.ToolTip = "Grava o texto do corpo de e-mail  como favorito."
        '
        'btnCarregaFavorito
        '
        Me.btnCarregaFavorito.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCarregaFavorito.Appearance.Options.UseFont = True
        Me.btnCarregaFavorito.Image = CType(resources.GetObject("btnCarregaFavorito.Image"), System.Drawing.Image)
        Me.btnCarregaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCarregaFavorito.Location = New System.Drawing.Point(495, 10)
        Me.btnCarregaFavorito.Name = "btnCarregaFavorito"
        Me.btnCarregaFavorito.Size = New System.Drawing.Size(34, 23)
        Me.btnCarregaFavorito.TabIndex = 29
        Me.btnCarregaFavorito.ToolTip = "Carrega o texto do favorito no corpo do e-mail."
        '
        'chkReceberCopia
        '
        Me.chkReceberCopia.EnterMoveNextControl = True
        Me.chkReceberCopia.Location = New System.Drawing.Point(219, 67)
        Me.chkReceberCopia.MenuManager = Me.RibbonControl1
        Me.chkReceberCopia.Name = "chkReceberCopia"
        Me.chkReceberCopia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReceberCopia.Properties.Appearance.Options.UseFont = True
        Me.chkReceberCopia.Properties.Caption = "Deseja receber uma Cópia?"
        Me.chkReceberCopia.Size = New System.Drawing.Size(196, 19)
        Me.chkReceberCopia.TabIndex = 2
        '
        'chkReceberConfirmacaoEmail
        '
        Me.chkReceberConfirmacaoEmail.EnterMoveNextControl = True
        Me.chkReceberConfirmacaoEmail.Location = New System.Drawing.Point(5, 67)
        Me.chkReceberConfirmacaoEmail.MenuManager = Me.RibbonControl1
        Me.chkReceberConfirmacaoEmail.Name = "chkReceberConfirmacaoEmail"
        Me.chkReceberConfirmacaoEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReceberConfirmacaoEmail.Properties.Appearance.Options.UseFont = True
        Me.chkReceberConfirmacaoEmail.Properties.Caption = "Receber Confirmação de e-mail."
        Me.chkReceberConfirmacaoEmail.Size = New System.Drawing.Size(208, 19)
        Me.chkReceberConfirmacaoEmail.TabIndex = 1
        '
        'grdControlCotacaoFornecedorEnvio
        '
        Me.grdControlCotacaoFornecedorEnvio.Location = New System.Drawing.Point(458, 573)
        Me.grdControlCotacaoFornecedorEnvio.MainView = Me.grdViewCotacaoFornecedorEnvio
        Me.grdControlCotacaoFornecedorEnvio.MenuManager = Me.RibbonControl1
        Me.grdControlCotacaoFornecedorEnvio.Name = "grdControlCotacaoFornecedorEnvio"
        Me.grdControlCotacaoFornecedorEnvio.Size = New System.Drawing.Size(52, 44)
        Me.grdControlCotacaoFornecedorEnvio.TabIndex = 10
        Me.grdControlCotacaoFornecedorEnvio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacaoFornecedorEnvio})
        Me.grdControlCotacaoFornecedorEnvio.Visible = False
        '
        'grdViewCotacaoFornecedorEnvio
        '
        Me.grdViewCotacaoFornecedorEnvio.GridControl = Me.grdControlCotacaoFornecedorEnvio
        Me.grdViewCotacaoFornecedorEnvio.Name = "grdViewCotacaoFornecedorEnvio"
        Me.grdViewCotacaoFornecedorEnvio.OptionsView.ShowGroupPanel = False
        '
        'grdControlFornecedoresCotacao
        '
        Me.grdControlFornecedoresCotacao.Location = New System.Drawing.Point(3, 265)
        Me.grdControlFornecedoresCotacao.MainView = Me.grdViewFornecedoresCotacao
        Me.grdControlFornecedoresCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresCotacao.Name = "grdControlFornecedoresCotacao"
        Me.grdControlFornecedoresCotacao.Size = New System.Drawing.Size(992, 215)
        Me.grdControlFornecedoresCotacao.TabIndex = 5
        Me.grdControlFornecedoresCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresCotacao})
        '
        'grdViewFornecedoresCotacao
        '
        Me.grdViewFornecedoresCotacao.GridControl = Me.grdControlFornecedoresCotacao
        Me.grdViewFornecedoresCotacao.Name = "grdViewFornecedoresCotacao"
        Me.grdViewFornecedoresCotacao.OptionsView.ShowGroupPanel = False
        '
        'txtCopia
        '
        Me.txtCopia.EnterMoveNextControl = True
        Me.txtCopia.Location = New System.Drawing.Point(5, 150)
        Me.txtCopia.MenuManager = Me.RibbonControl1
        Me.txtCopia.Name = "txtCopia"
        Me.txtCopia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopia.Properties.Appearance.Options.UseFont = True
        Me.txtCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCopia.Size = New System.Drawing.Size(434, 20)
        Me.txtCopia.TabIndex = 4
        '
        'txtRementente
        '
        Me.txtRementente.Enabled = False
        Me.txtRementente.EnterMoveNextControl = True
        Me.txtRementente.Location = New System.Drawing.Point(4, 107)
        Me.txtRementente.MenuManager = Me.RibbonControl1
        Me.txtRementente.Name = "txtRementente"
        Me.txtRementente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRementente.Properties.Appearance.Options.UseFont = True
        Me.txtRementente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRementente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRementente.Properties.ValidateOnEnterKey = True
        Me.txtRementente.Size = New System.Drawing.Size(436, 20)
        Me.txtRementente.TabIndex = 3
        '
        'txtAssunto
        '
        Me.txtAssunto.EnterMoveNextControl = True
        Me.txtAssunto.Location = New System.Drawing.Point(5, 41)
        Me.txtAssunto.MenuManager = Me.RibbonControl1
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssunto.Properties.Appearance.Options.UseFont = True
        Me.txtAssunto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssunto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssunto.Size = New System.Drawing.Size(435, 20)
        Me.txtAssunto.TabIndex = 0
        '
        'lblDestinatario
        '
        Me.lblDestinatario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDestinatario.Location = New System.Drawing.Point(11, 246)
        Me.lblDestinatario.Name = "lblDestinatario"
        Me.lblDestinatario.Size = New System.Drawing.Size(70, 13)
        Me.lblDestinatario.TabIndex = 3
        Me.lblDestinatario.Text = "Destinatario"
        '
        'lblCopia
        '
        Me.lblCopia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopia.Location = New System.Drawing.Point(5, 131)
        Me.lblCopia.Name = "lblCopia"
        Me.lblCopia.Size = New System.Drawing.Size(120, 13)
        Me.lblCopia.TabIndex = 2
        Me.lblCopia.Text = "Copia (separador "";"")"
        '
        'lblRemetente
        '
        Me.lblRemetente.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemetente.Location = New System.Drawing.Point(5, 93)
        Me.lblRemetente.Name = "lblRemetente"
        Me.lblRemetente.Size = New System.Drawing.Size(64, 13)
        Me.lblRemetente.TabIndex = 1
        Me.lblRemetente.Text = "Remetente"
        '
        'lblAssunto
        '
        Me.lblAssunto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssunto.Location = New System.Drawing.Point(4, 26)
        Me.lblAssunto.Name = "lblAssunto"
        Me.lblAssunto.Size = New System.Drawing.Size(46, 13)
        Me.lblAssunto.TabIndex = 0
        Me.lblAssunto.Text = "Assunto"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 117)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Envio
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 514)
        Me.XtraTabControl1.TabIndex = 3
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Envio, Me.Aba_Recepcao, Me.Aba_Preenchidas})
        '
        'Aba_Envio
        '
        Me.Aba_Envio.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Envio.Appearance.Header.Options.UseFont = True
        Me.Aba_Envio.Controls.Add(Me.txtLink)
        Me.Aba_Envio.Controls.Add(Me.LabelControl1)
        Me.Aba_Envio.Controls.Add(Me.btnGravaFavorito)
        Me.Aba_Envio.Controls.Add(Me.GroupControl1)
        Me.Aba_Envio.Controls.Add(Me.btnCarregaFavorito)
        Me.Aba_Envio.Controls.Add(Me.grdControlFornecedoresCotacao)
        Me.Aba_Envio.Controls.Add(Me.lblDestinatario)
        Me.Aba_Envio.Controls.Add(Me.txtCorpoEmail)
        Me.Aba_Envio.Image = CType(resources.GetObject("Aba_Envio.Image"), System.Drawing.Image)
        Me.Aba_Envio.Name = "Aba_Envio"
        Me.Aba_Envio.Size = New System.Drawing.Size(1002, 483)
        Me.Aba_Envio.Text = "Envio de Email"
        '
        'txtLink
        '
        Me.txtLink.EditValue = "{LINK PARA PREENCHIMENTO}"
        Me.txtLink.Location = New System.Drawing.Point(640, 33)
        Me.txtLink.MenuManager = Me.RibbonControl1
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLink.Properties.Appearance.Options.UseFont = True
        Me.txtLink.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLink.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtLink.Properties.ReadOnly = True
        Me.txtLink.Size = New System.Drawing.Size(351, 20)
        ToolTipTitleItem7.Text = "Link"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Necessário conter no corpo do email esta chave:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{LINK PARA PREENCHIMENTO}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Caso con" & _
            "trário o sistema não permite o envio do email ao fornecedor"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem7)
        SuperToolTip1.Items.Add(ToolTipItem7)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip1.Items.Add(ToolTipTitleItem8)
        Me.txtLink.SuperTip = SuperToolTip1
        Me.txtLink.TabIndex = 32
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(455, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(179, 13)
        Me.LabelControl1.TabIndex = 31
        Me.LabelControl1.Text = "Corpo do Email Link Obrigatório:"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.chkUltimoValor)
        Me.GroupControl1.Controls.Add(Me.txtAssunto)
        Me.GroupControl1.Controls.Add(Me.lblAssunto)
        Me.GroupControl1.Controls.Add(Me.chkReceberCopia)
        Me.GroupControl1.Controls.Add(Me.chkReceberConfirmacaoEmail)
        Me.GroupControl1.Controls.Add(Me.txtRementente)
        Me.GroupControl1.Controls.Add(Me.lblRemetente)
        Me.GroupControl1.Controls.Add(Me.txtCopia)
        Me.GroupControl1.Controls.Add(Me.lblCopia)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 10)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(448, 230)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Dados do Email"
        '
        'txtCorpoEmail
        '
        Me.txtCorpoEmail.Location = New System.Drawing.Point(455, 54)
        Me.txtCorpoEmail.MenuManager = Me.RibbonControl1
        Me.txtCorpoEmail.Name = "txtCorpoEmail"
        Me.txtCorpoEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorpoEmail.Properties.Appearance.Options.UseFont = True
        Me.txtCorpoEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCorpoEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCorpoEmail.Size = New System.Drawing.Size(540, 205)
        Me.txtCorpoEmail.TabIndex = 6
        Me.txtCorpoEmail.UseOptimizedRendering = True
        '
        'Aba_Recepcao
        '
        Me.Aba_Recepcao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Recepcao.Appearance.Header.Options.UseFont = True
        Me.Aba_Recepcao.Controls.Add(Me.grdControlPendente)
        Me.Aba_Recepcao.Image = CType(resources.GetObject("Aba_Recepcao.Image"), System.Drawing.Image)
        Me.Aba_Recepcao.Name = "Aba_Recepcao"
        Me.Aba_Recepcao.Size = New System.Drawing.Size(1002, 483)
        Me.Aba_Recepcao.Text = "Preenchimento Pendentes"
        '
        'grdControlPendente
        '
        Me.grdControlPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlPendente.Location = New System.Drawing.Point(0, 0)
        Me.grdControlPendente.MainView = Me.grdViewPendente
        Me.grdControlPendente.MenuManager = Me.RibbonControl1
        Me.grdControlPendente.Name = "grdControlPendente"
        Me.grdControlPendente.Size = New System.Drawing.Size(1002, 483)
        Me.grdControlPendente.TabIndex = 0
        Me.grdControlPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPendente})
        '
        'grdViewPendente
        '
        Me.grdViewPendente.GridControl = Me.grdControlPendente
        Me.grdViewPendente.Name = "grdViewPendente"
        '
        'Aba_Preenchidas
        '
        Me.Aba_Preenchidas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Preenchidas.Appearance.Header.Options.UseFont = True
        Me.Aba_Preenchidas.Controls.Add(Me.grdControlProdutoPreenchidos)
        Me.Aba_Preenchidas.Controls.Add(Me.grdControlPreenchidas)
        Me.Aba_Preenchidas.Image = CType(resources.GetObject("Aba_Preenchidas.Image"), System.Drawing.Image)
        Me.Aba_Preenchidas.Name = "Aba_Preenchidas"
        Me.Aba_Preenchidas.Size = New System.Drawing.Size(1002, 483)
        Me.Aba_Preenchidas.Text = "Cotações Preenchidas"
        '
        'grdControlProdutoPreenchidos
        '
        Me.grdControlProdutoPreenchidos.Location = New System.Drawing.Point(3, 262)
        Me.grdControlProdutoPreenchidos.MainView = Me.grdViewProdutoPreenchidos
        Me.grdControlProdutoPreenchidos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoPreenchidos.Name = "grdControlProdutoPreenchidos"
        Me.grdControlProdutoPreenchidos.Size = New System.Drawing.Size(996, 218)
        Me.grdControlProdutoPreenchidos.TabIndex = 1
        Me.grdControlProdutoPreenchidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoPreenchidos})
        '
        'grdViewProdutoPreenchidos
        '
        Me.grdViewProdutoPreenchidos.GridControl = Me.grdControlProdutoPreenchidos
        Me.grdViewProdutoPreenchidos.Name = "grdViewProdutoPreenchidos"
        '
        'grdControlPreenchidas
        '
        Me.grdControlPreenchidas.Location = New System.Drawing.Point(3, 3)
        Me.grdControlPreenchidas.MainView = Me.grdViewPreenchidas
        Me.grdControlPreenchidas.MenuManager = Me.RibbonControl1
        Me.grdControlPreenchidas.Name = "grdControlPreenchidas"
        Me.grdControlPreenchidas.Size = New System.Drawing.Size(996, 253)
        Me.grdControlPreenchidas.TabIndex = 0
        Me.grdControlPreenchidas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPreenchidas})
        '
        'grdViewPreenchidas
        '
        Me.grdViewPreenchidas.GridControl = Me.grdControlPreenchidas
        Me.grdViewPreenchidas.Name = "grdViewPreenchidas"
        '
        'chkUltimoValor
        '
        Me.chkUltimoValor.EnterMoveNextControl = True
        Me.chkUltimoValor.Location = New System.Drawing.Point(3, 189)
        Me.chkUltimoValor.MenuManager = Me.RibbonControl1
        Me.chkUltimoValor.Name = "chkUltimoValor"
        Me.chkUltimoValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUltimoValor.Properties.Appearance.Options.UseFont = True
        Me.chkUltimoValor.Properties.Caption = "Permitir Enviar Ultimo Valor do Fornecedor"
        Me.chkUltimoValor.Size = New System.Drawing.Size(339, 19)
        Me.chkUltimoValor.TabIndex = 5
        '
        'frm_email
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 654)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.grdControlCotacaoFornecedorEnvio)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_email"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReceberCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReceberConfirmacaoEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCotacaoFornecedorEnvio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCotacaoFornecedorEnvio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedoresCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedoresCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRementente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssunto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Envio.ResumeLayout(False)
        Me.Aba_Envio.PerformLayout()
        CType(Me.txtLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtCorpoEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Recepcao.ResumeLayout(False)
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Preenchidas.ResumeLayout(False)
        CType(Me.grdControlProdutoPreenchidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoPreenchidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPreenchidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPreenchidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUltimoValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
