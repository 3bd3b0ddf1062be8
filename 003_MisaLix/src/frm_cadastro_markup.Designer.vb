<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_markup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_markup))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.lblTotalCusto = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupLucro = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupComissao = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupCartao = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupIi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupCpp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmarkupCsll = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupIrpj = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupIss = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupIpi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupCofins = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupPis = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMarkupIcms = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlMarkup = New DevExpress.XtraGrid.GridControl()
        Me.grdViewMarkup = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        CType(Me.txtMarkupLucro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupComissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        CType(Me.txtMarkupIi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupCpp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmarkupCsll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupIrpj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupIss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupCofins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupPis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarkupIcms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMarkup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewMarkup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(805, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 3
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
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
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 515)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(805, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'GroupControl18
        '
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.lblTotalCusto)
        Me.GroupControl18.Controls.Add(Me.LabelControl5)
        Me.GroupControl18.Controls.Add(Me.LabelControl55)
        Me.GroupControl18.Controls.Add(Me.txtMarkupLucro)
        Me.GroupControl18.Controls.Add(Me.LabelControl54)
        Me.GroupControl18.Controls.Add(Me.txtMarkupComissao)
        Me.GroupControl18.Controls.Add(Me.LabelControl58)
        Me.GroupControl18.Controls.Add(Me.txtMarkupCartao)
        Me.GroupControl18.Location = New System.Drawing.Point(12, 356)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(380, 153)
        Me.GroupControl18.TabIndex = 17
        Me.GroupControl18.Text = "Despesa Adm/Comissão/Lucro"
        '
        'lblTotalCusto
        '
        Me.lblTotalCusto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalCusto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCusto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotalCusto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalCusto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotalCusto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalCusto.Location = New System.Drawing.Point(259, 128)
        Me.lblTotalCusto.Name = "lblTotalCusto"
        Me.lblTotalCusto.Size = New System.Drawing.Size(109, 20)
        Me.lblTotalCusto.TabIndex = 14
        Me.lblTotalCusto.Text = "0,00"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(259, 109)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Total (Ctv)%"
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Location = New System.Drawing.Point(8, 109)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl55.TabIndex = 10
        Me.LabelControl55.Text = "Lucro Pretendido%"
        '
        'txtMarkupLucro
        '
        Me.txtMarkupLucro.Location = New System.Drawing.Point(5, 128)
        Me.txtMarkupLucro.MenuManager = Me.RibbonControl1
        Me.txtMarkupLucro.Name = "txtMarkupLucro"
        Me.txtMarkupLucro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupLucro.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupLucro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupLucro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupLucro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupLucro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupLucro.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupLucro.TabIndex = 13
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Location = New System.Drawing.Point(6, 64)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(154, 13)
        Me.LabelControl54.TabIndex = 8
        Me.LabelControl54.Text = " Comissão Sobre a Venda%"
        '
        'txtMarkupComissao
        '
        Me.txtMarkupComissao.EnterMoveNextControl = True
        Me.txtMarkupComissao.Location = New System.Drawing.Point(5, 83)
        Me.txtMarkupComissao.MenuManager = Me.RibbonControl1
        Me.txtMarkupComissao.Name = "txtMarkupComissao"
        Me.txtMarkupComissao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupComissao.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupComissao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupComissao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupComissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupComissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupComissao.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupComissao.TabIndex = 12
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Location = New System.Drawing.Point(7, 22)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(322, 13)
        Me.LabelControl58.TabIndex = 6
        Me.LabelControl58.Text = "Despesas Administrativas (Ex: Taxa Cartao de Crédito)%"
        '
        'txtMarkupCartao
        '
        Me.txtMarkupCartao.EnterMoveNextControl = True
        Me.txtMarkupCartao.Location = New System.Drawing.Point(6, 38)
        Me.txtMarkupCartao.MenuManager = Me.RibbonControl1
        Me.txtMarkupCartao.Name = "txtMarkupCartao"
        Me.txtMarkupCartao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupCartao.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupCartao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupCartao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupCartao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupCartao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupCartao.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupCartao.TabIndex = 11
        '
        'GroupControl14
        '
        Me.GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl14.AppearanceCaption.Options.UseFont = True
        Me.GroupControl14.Controls.Add(Me.LabelControl4)
        Me.GroupControl14.Controls.Add(Me.txtMarkupIi)
        Me.GroupControl14.Controls.Add(Me.LabelControl3)
        Me.GroupControl14.Controls.Add(Me.txtMarkupCpp)
        Me.GroupControl14.Controls.Add(Me.LabelControl2)
        Me.GroupControl14.Controls.Add(Me.txtmarkupCsll)
        Me.GroupControl14.Controls.Add(Me.LabelControl1)
        Me.GroupControl14.Controls.Add(Me.txtMarkupIrpj)
        Me.GroupControl14.Controls.Add(Me.LabelControl53)
        Me.GroupControl14.Controls.Add(Me.txtMarkupIss)
        Me.GroupControl14.Controls.Add(Me.LabelControl52)
        Me.GroupControl14.Controls.Add(Me.txtMarkupIpi)
        Me.GroupControl14.Controls.Add(Me.LabelControl51)
        Me.GroupControl14.Controls.Add(Me.txtMarkupCofins)
        Me.GroupControl14.Controls.Add(Me.LabelControl49)
        Me.GroupControl14.Controls.Add(Me.txtMarkupPis)
        Me.GroupControl14.Controls.Add(Me.LabelControl48)
        Me.GroupControl14.Controls.Add(Me.txtMarkupIcms)
        Me.GroupControl14.Location = New System.Drawing.Point(12, 195)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(380, 155)
        Me.GroupControl14.TabIndex = 16
        Me.GroupControl14.Text = "Grupo de Impostos"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(9, 105)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "II%"
        '
        'txtMarkupIi
        '
        Me.txtMarkupIi.EnterMoveNextControl = True
        Me.txtMarkupIi.Location = New System.Drawing.Point(8, 121)
        Me.txtMarkupIi.MenuManager = Me.RibbonControl1
        Me.txtMarkupIi.Name = "txtMarkupIi"
        Me.txtMarkupIi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupIi.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupIi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupIi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupIi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupIi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupIi.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupIi.TabIndex = 10
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(284, 64)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "Cpp%"
        '
        'txtMarkupCpp
        '
        Me.txtMarkupCpp.EnterMoveNextControl = True
        Me.txtMarkupCpp.Location = New System.Drawing.Point(283, 80)
        Me.txtMarkupCpp.MenuManager = Me.RibbonControl1
        Me.txtMarkupCpp.Name = "txtMarkupCpp"
        Me.txtMarkupCpp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupCpp.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupCpp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupCpp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupCpp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupCpp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupCpp.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupCpp.TabIndex = 9
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(192, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 18
        Me.LabelControl2.Text = "Csll%"
        '
        'txtmarkupCsll
        '
        Me.txtmarkupCsll.EnterMoveNextControl = True
        Me.txtmarkupCsll.Location = New System.Drawing.Point(191, 80)
        Me.txtmarkupCsll.MenuManager = Me.RibbonControl1
        Me.txtmarkupCsll.Name = "txtmarkupCsll"
        Me.txtmarkupCsll.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmarkupCsll.Properties.Appearance.Options.UseFont = True
        Me.txtmarkupCsll.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmarkupCsll.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmarkupCsll.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtmarkupCsll.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtmarkupCsll.Size = New System.Drawing.Size(86, 20)
        Me.txtmarkupCsll.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(100, 64)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Irpj%"
        '
        'txtMarkupIrpj
        '
        Me.txtMarkupIrpj.EnterMoveNextControl = True
        Me.txtMarkupIrpj.Location = New System.Drawing.Point(99, 80)
        Me.txtMarkupIrpj.MenuManager = Me.RibbonControl1
        Me.txtMarkupIrpj.Name = "txtMarkupIrpj"
        Me.txtMarkupIrpj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupIrpj.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupIrpj.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupIrpj.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupIrpj.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupIrpj.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupIrpj.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupIrpj.TabIndex = 7
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Location = New System.Drawing.Point(8, 64)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl53.TabIndex = 14
        Me.LabelControl53.Text = "Iss%"
        '
        'txtMarkupIss
        '
        Me.txtMarkupIss.EnterMoveNextControl = True
        Me.txtMarkupIss.Location = New System.Drawing.Point(7, 80)
        Me.txtMarkupIss.MenuManager = Me.RibbonControl1
        Me.txtMarkupIss.Name = "txtMarkupIss"
        Me.txtMarkupIss.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupIss.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupIss.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupIss.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupIss.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupIss.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupIss.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupIss.TabIndex = 6
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Location = New System.Drawing.Point(283, 22)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl52.TabIndex = 12
        Me.LabelControl52.Text = "Ipi%"
        '
        'txtMarkupIpi
        '
        Me.txtMarkupIpi.EnterMoveNextControl = True
        Me.txtMarkupIpi.Location = New System.Drawing.Point(282, 38)
        Me.txtMarkupIpi.MenuManager = Me.RibbonControl1
        Me.txtMarkupIpi.Name = "txtMarkupIpi"
        Me.txtMarkupIpi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupIpi.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupIpi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupIpi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupIpi.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupIpi.TabIndex = 5
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Location = New System.Drawing.Point(191, 22)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl51.TabIndex = 10
        Me.LabelControl51.Text = "Cofins%"
        '
        'txtMarkupCofins
        '
        Me.txtMarkupCofins.EnterMoveNextControl = True
        Me.txtMarkupCofins.Location = New System.Drawing.Point(190, 38)
        Me.txtMarkupCofins.MenuManager = Me.RibbonControl1
        Me.txtMarkupCofins.Name = "txtMarkupCofins"
        Me.txtMarkupCofins.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupCofins.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupCofins.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupCofins.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupCofins.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupCofins.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupCofins.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupCofins.TabIndex = 4
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Location = New System.Drawing.Point(99, 22)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl49.TabIndex = 8
        Me.LabelControl49.Text = "Pis%"
        '
        'txtMarkupPis
        '
        Me.txtMarkupPis.EnterMoveNextControl = True
        Me.txtMarkupPis.Location = New System.Drawing.Point(98, 38)
        Me.txtMarkupPis.MenuManager = Me.RibbonControl1
        Me.txtMarkupPis.Name = "txtMarkupPis"
        Me.txtMarkupPis.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupPis.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupPis.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupPis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupPis.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupPis.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupPis.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupPis.TabIndex = 3
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Location = New System.Drawing.Point(7, 22)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl48.TabIndex = 6
        Me.LabelControl48.Text = "Icms%"
        '
        'txtMarkupIcms
        '
        Me.txtMarkupIcms.EnterMoveNextControl = True
        Me.txtMarkupIcms.Location = New System.Drawing.Point(6, 38)
        Me.txtMarkupIcms.MenuManager = Me.RibbonControl1
        Me.txtMarkupIcms.Name = "txtMarkupIcms"
        Me.txtMarkupIcms.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarkupIcms.Properties.Appearance.Options.UseFont = True
        Me.txtMarkupIcms.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMarkupIcms.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMarkupIcms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMarkupIcms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMarkupIcms.Size = New System.Drawing.Size(86, 20)
        Me.txtMarkupIcms.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.txtTitulo)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 121)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(380, 68)
        Me.GroupControl1.TabIndex = 15
        Me.GroupControl1.Text = "Título do Markup"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(7, 22)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "Descrição do Título"
        '
        'txtTitulo
        '
        Me.txtTitulo.EnterMoveNextControl = True
        Me.txtTitulo.Location = New System.Drawing.Point(6, 38)
        Me.txtTitulo.MenuManager = Me.RibbonControl1
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.Properties.Appearance.Options.UseFont = True
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Size = New System.Drawing.Size(362, 20)
        Me.txtTitulo.TabIndex = 1
        '
        'grdControlMarkup
        '
        Me.grdControlMarkup.Location = New System.Drawing.Point(398, 121)
        Me.grdControlMarkup.MainView = Me.grdViewMarkup
        Me.grdControlMarkup.MenuManager = Me.RibbonControl1
        Me.grdControlMarkup.Name = "grdControlMarkup"
        Me.grdControlMarkup.Size = New System.Drawing.Size(400, 388)
        Me.grdControlMarkup.TabIndex = 18
        Me.grdControlMarkup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMarkup})
        '
        'grdViewMarkup
        '
        Me.grdViewMarkup.GridControl = Me.grdControlMarkup
        Me.grdViewMarkup.Name = "grdViewMarkup"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_markup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 540)
        Me.Controls.Add(Me.grdControlMarkup)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl18)
        Me.Controls.Add(Me.GroupControl14)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_cadastro_markup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Grupo Markup"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl18.ResumeLayout(False)
        Me.GroupControl18.PerformLayout()
        CType(Me.txtMarkupLucro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupComissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl14.ResumeLayout(False)
        Me.GroupControl14.PerformLayout()
        CType(Me.txtMarkupIi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupCpp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmarkupCsll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupIrpj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupIss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupIpi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupCofins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupPis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarkupIcms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMarkup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMarkup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupControl18 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupLucro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupComissao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupCartao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl14 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupIss As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupIpi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupCofins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupPis As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupIcms As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupIrpj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupCpp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtmarkupCsll As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlMarkup As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewMarkup As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMarkupIi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblTotalCusto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
