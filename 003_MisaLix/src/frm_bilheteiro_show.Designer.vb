<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_bilheteiro_show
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_bilheteiro_show))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbModelosIngresso = New System.Windows.Forms.ComboBox()
        Me.txtHoraVencimentoShow = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpVencimentoShow = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroShow = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoShow = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLimiteVip = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLimiteVenda = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCobranca = New System.Windows.Forms.ComboBox()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHoraFinalVenda = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFinalVenda = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInicioVenda = New DevExpress.XtraEditors.DateEdit()
        Me.txtHoraAbertura = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroIngresso = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDataShow = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlCobranca = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCobranca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlShow = New DevExpress.XtraGrid.GridControl()
        Me.grdViewShow = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlDiaShow = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDiaShow = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtHoraVencimentoShow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimentoShow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimentoShow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoShow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtLimiteVip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimiteVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraFinalVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalVenda.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicioVenda.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicioVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataShow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataShow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDiaShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDiaShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarStaticItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(872, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cobrança"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 5
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 6
        Me.BarButtonItem5.LargeGlyph = CType(resources.GetObject("BarButtonItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(872, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.SimpleButton5)
        Me.GroupControl1.Controls.Add(Me.SimpleButton4)
        Me.GroupControl1.Controls.Add(Me.SimpleButton3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.cmbModelosIngresso)
        Me.GroupControl1.Controls.Add(Me.txtHoraVencimentoShow)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.dtpVencimentoShow)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.lblNumeroShow)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtDescricaoShow)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 121)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(866, 80)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Dados do Show"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Image = CType(resources.GetObject("SimpleButton5.Image"), System.Drawing.Image)
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(819, 46)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(40, 23)
        Me.SimpleButton5.TabIndex = 16
        Me.SimpleButton5.ToolTip = "Novo Modelo"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Image = CType(resources.GetObject("SimpleButton4.Image"), System.Drawing.Image)
        Me.SimpleButton4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(773, 46)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(40, 23)
        Me.SimpleButton4.TabIndex = 15
        Me.SimpleButton4.ToolTip = "Excluir Modelo"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = CType(resources.GetObject("SimpleButton3.Image"), System.Drawing.Image)
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(727, 46)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(40, 23)
        Me.SimpleButton3.TabIndex = 14
        Me.SimpleButton3.ToolTip = "Editar Modelo"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(541, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "Modelo Ingresso"
        '
        'cmbModelosIngresso
        '
        Me.cmbModelosIngresso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelosIngresso.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModelosIngresso.FormattingEnabled = True
        Me.cmbModelosIngresso.Location = New System.Drawing.Point(541, 47)
        Me.cmbModelosIngresso.Name = "cmbModelosIngresso"
        Me.cmbModelosIngresso.Size = New System.Drawing.Size(180, 24)
        Me.cmbModelosIngresso.TabIndex = 12
        '
        'txtHoraVencimentoShow
        '
        Me.txtHoraVencimentoShow.EnterMoveNextControl = True
        Me.txtHoraVencimentoShow.Location = New System.Drawing.Point(468, 49)
        Me.txtHoraVencimentoShow.MenuManager = Me.RibbonControl1
        Me.txtHoraVencimentoShow.Name = "txtHoraVencimentoShow"
        Me.txtHoraVencimentoShow.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraVencimentoShow.Properties.Appearance.Options.UseFont = True
        Me.txtHoraVencimentoShow.Properties.MaxLength = 5
        Me.txtHoraVencimentoShow.Size = New System.Drawing.Size(67, 22)
        Me.txtHoraVencimentoShow.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(468, 32)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Hora"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(362, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Vencimento"
        '
        'dtpVencimentoShow
        '
        Me.dtpVencimentoShow.EditValue = Nothing
        Me.dtpVencimentoShow.EnterMoveNextControl = True
        Me.dtpVencimentoShow.Location = New System.Drawing.Point(362, 49)
        Me.dtpVencimentoShow.MenuManager = Me.RibbonControl1
        Me.dtpVencimentoShow.Name = "dtpVencimentoShow"
        Me.dtpVencimentoShow.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpVencimentoShow.Properties.Appearance.Options.UseFont = True
        Me.dtpVencimentoShow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimentoShow.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimentoShow.Size = New System.Drawing.Size(100, 20)
        Me.dtpVencimentoShow.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(68, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Descrição do Show"
        '
        'lblNumeroShow
        '
        Me.lblNumeroShow.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroShow.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroShow.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNumeroShow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblNumeroShow.Location = New System.Drawing.Point(12, 51)
        Me.lblNumeroShow.Name = "lblNumeroShow"
        Me.lblNumeroShow.Size = New System.Drawing.Size(50, 19)
        Me.lblNumeroShow.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Nº Show"
        '
        'txtDescricaoShow
        '
        Me.txtDescricaoShow.EnterMoveNextControl = True
        Me.txtDescricaoShow.Location = New System.Drawing.Point(68, 50)
        Me.txtDescricaoShow.MenuManager = Me.RibbonControl1
        Me.txtDescricaoShow.Name = "txtDescricaoShow"
        Me.txtDescricaoShow.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoShow.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoShow.Size = New System.Drawing.Size(288, 22)
        Me.txtDescricaoShow.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImage = CType(resources.GetObject("GroupControl3.CaptionImage"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.SimpleButton2)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.SimpleButton1)
        Me.GroupControl3.Controls.Add(Me.txtLimiteVip)
        Me.GroupControl3.Controls.Add(Me.LabelControl17)
        Me.GroupControl3.Controls.Add(Me.txtLimiteVenda)
        Me.GroupControl3.Controls.Add(Me.cmbCobranca)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Controls.Add(Me.txtHoraFinalVenda)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.dtpFinalVenda)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.dtpInicioVenda)
        Me.GroupControl3.Controls.Add(Me.txtHoraAbertura)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.lblNumeroIngresso)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.dtpDataShow)
        Me.GroupControl3.Location = New System.Drawing.Point(0, 207)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(413, 164)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Validade do Ingresso"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(369, 129)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(43, 23)
        Me.SimpleButton2.TabIndex = 15
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(9, 114)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl6.TabIndex = 22
        Me.LabelControl6.Text = "Cobrança"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(320, 130)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(43, 23)
        Me.SimpleButton1.TabIndex = 14
        '
        'txtLimiteVip
        '
        Me.txtLimiteVip.EnterMoveNextControl = True
        Me.txtLimiteVip.Location = New System.Drawing.Point(198, 86)
        Me.txtLimiteVip.MenuManager = Me.RibbonControl1
        Me.txtLimiteVip.Name = "txtLimiteVip"
        Me.txtLimiteVip.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimiteVip.Properties.Appearance.Options.UseFont = True
        Me.txtLimiteVip.Size = New System.Drawing.Size(90, 22)
        Me.txtLimiteVip.TabIndex = 11
        Me.txtLimiteVip.Visible = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Location = New System.Drawing.Point(198, 68)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl17.TabIndex = 20
        Me.LabelControl17.Text = "Limitar Vip"
        Me.LabelControl17.Visible = False
        '
        'txtLimiteVenda
        '
        Me.txtLimiteVenda.EnterMoveNextControl = True
        Me.txtLimiteVenda.Location = New System.Drawing.Point(294, 86)
        Me.txtLimiteVenda.MenuManager = Me.RibbonControl1
        Me.txtLimiteVenda.Name = "txtLimiteVenda"
        Me.txtLimiteVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimiteVenda.Properties.Appearance.Options.UseFont = True
        Me.txtLimiteVenda.Size = New System.Drawing.Size(114, 22)
        Me.txtLimiteVenda.TabIndex = 12
        Me.txtLimiteVenda.Visible = False
        '
        'cmbCobranca
        '
        Me.cmbCobranca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCobranca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCobranca.FormattingEnabled = True
        Me.cmbCobranca.Location = New System.Drawing.Point(11, 129)
        Me.cmbCobranca.Name = "cmbCobranca"
        Me.cmbCobranca.Size = New System.Drawing.Size(303, 24)
        Me.cmbCobranca.TabIndex = 13
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Location = New System.Drawing.Point(294, 68)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl16.TabIndex = 18
        Me.LabelControl16.Text = "Limitar Venda"
        Me.LabelControl16.Visible = False
        '
        'txtHoraFinalVenda
        '
        Me.txtHoraFinalVenda.EnterMoveNextControl = True
        Me.txtHoraFinalVenda.Location = New System.Drawing.Point(125, 86)
        Me.txtHoraFinalVenda.MenuManager = Me.RibbonControl1
        Me.txtHoraFinalVenda.Name = "txtHoraFinalVenda"
        Me.txtHoraFinalVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraFinalVenda.Properties.Appearance.Options.UseFont = True
        Me.txtHoraFinalVenda.Properties.MaxLength = 5
        Me.txtHoraFinalVenda.Size = New System.Drawing.Size(67, 22)
        Me.txtHoraFinalVenda.TabIndex = 10
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Location = New System.Drawing.Point(125, 67)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl15.TabIndex = 16
        Me.LabelControl15.Text = "Hora Final"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Location = New System.Drawing.Point(11, 68)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl14.TabIndex = 15
        Me.LabelControl14.Text = "Final Venda"
        '
        'dtpFinalVenda
        '
        Me.dtpFinalVenda.EditValue = Nothing
        Me.dtpFinalVenda.EnterMoveNextControl = True
        Me.dtpFinalVenda.Location = New System.Drawing.Point(9, 86)
        Me.dtpFinalVenda.MenuManager = Me.RibbonControl1
        Me.dtpFinalVenda.Name = "dtpFinalVenda"
        Me.dtpFinalVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinalVenda.Properties.Appearance.Options.UseFont = True
        Me.dtpFinalVenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalVenda.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalVenda.Size = New System.Drawing.Size(110, 22)
        Me.dtpFinalVenda.TabIndex = 9
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Location = New System.Drawing.Point(294, 28)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl13.TabIndex = 13
        Me.LabelControl13.Text = "Inicio Venda"
        '
        'dtpInicioVenda
        '
        Me.dtpInicioVenda.EditValue = Nothing
        Me.dtpInicioVenda.EnterMoveNextControl = True
        Me.dtpInicioVenda.Location = New System.Drawing.Point(292, 41)
        Me.dtpInicioVenda.MenuManager = Me.RibbonControl1
        Me.dtpInicioVenda.Name = "dtpInicioVenda"
        Me.dtpInicioVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicioVenda.Properties.Appearance.Options.UseFont = True
        Me.dtpInicioVenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicioVenda.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicioVenda.Size = New System.Drawing.Size(116, 20)
        Me.dtpInicioVenda.TabIndex = 8
        '
        'txtHoraAbertura
        '
        Me.txtHoraAbertura.EnterMoveNextControl = True
        Me.txtHoraAbertura.Location = New System.Drawing.Point(190, 41)
        Me.txtHoraAbertura.MenuManager = Me.RibbonControl1
        Me.txtHoraAbertura.Name = "txtHoraAbertura"
        Me.txtHoraAbertura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraAbertura.Properties.Appearance.Options.UseFont = True
        Me.txtHoraAbertura.Properties.MaxLength = 5
        Me.txtHoraAbertura.Size = New System.Drawing.Size(98, 22)
        Me.txtHoraAbertura.TabIndex = 7
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Location = New System.Drawing.Point(190, 27)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl12.TabIndex = 10
        Me.LabelControl12.Text = "Hora de Abertura"
        '
        'lblNumeroIngresso
        '
        Me.lblNumeroIngresso.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroIngresso.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroIngresso.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNumeroIngresso.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblNumeroIngresso.Location = New System.Drawing.Point(12, 42)
        Me.lblNumeroIngresso.Name = "lblNumeroIngresso"
        Me.lblNumeroIngresso.Size = New System.Drawing.Size(66, 19)
        Me.lblNumeroIngresso.TabIndex = 9
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(12, 28)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl11.TabIndex = 8
        Me.LabelControl11.Text = "Nº Ingresso"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(84, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl9.TabIndex = 7
        Me.LabelControl9.Text = "Data Show"
        '
        'dtpDataShow
        '
        Me.dtpDataShow.EditValue = Nothing
        Me.dtpDataShow.EnterMoveNextControl = True
        Me.dtpDataShow.Location = New System.Drawing.Point(84, 43)
        Me.dtpDataShow.MenuManager = Me.RibbonControl1
        Me.dtpDataShow.Name = "dtpDataShow"
        Me.dtpDataShow.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataShow.Properties.Appearance.Options.UseFont = True
        Me.dtpDataShow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataShow.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataShow.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataShow.TabIndex = 6
        '
        'grdControlCobranca
        '
        Me.grdControlCobranca.Location = New System.Drawing.Point(418, 207)
        Me.grdControlCobranca.MainView = Me.grdViewCobranca
        Me.grdControlCobranca.MenuManager = Me.RibbonControl1
        Me.grdControlCobranca.Name = "grdControlCobranca"
        Me.grdControlCobranca.Size = New System.Drawing.Size(448, 164)
        Me.grdControlCobranca.TabIndex = 12
        Me.grdControlCobranca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCobranca})
        '
        'grdViewCobranca
        '
        Me.grdViewCobranca.GridControl = Me.grdControlCobranca
        Me.grdViewCobranca.Name = "grdViewCobranca"
        '
        'grdControlShow
        '
        Me.grdControlShow.Location = New System.Drawing.Point(0, 377)
        Me.grdControlShow.MainView = Me.grdViewShow
        Me.grdControlShow.MenuManager = Me.RibbonControl1
        Me.grdControlShow.Name = "grdControlShow"
        Me.grdControlShow.Size = New System.Drawing.Size(593, 322)
        Me.grdControlShow.TabIndex = 7
        Me.grdControlShow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewShow})
        '
        'grdViewShow
        '
        Me.grdViewShow.GridControl = Me.grdControlShow
        Me.grdViewShow.Name = "grdViewShow"
        '
        'grdControlDiaShow
        '
        Me.grdControlDiaShow.Location = New System.Drawing.Point(599, 377)
        Me.grdControlDiaShow.MainView = Me.grdViewDiaShow
        Me.grdControlDiaShow.MenuManager = Me.RibbonControl1
        Me.grdControlDiaShow.Name = "grdControlDiaShow"
        Me.grdControlDiaShow.Size = New System.Drawing.Size(267, 322)
        Me.grdControlDiaShow.TabIndex = 8
        Me.grdControlDiaShow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDiaShow})
        '
        'grdViewDiaShow
        '
        Me.grdViewDiaShow.GridControl = Me.grdControlDiaShow
        Me.grdViewDiaShow.Name = "grdViewDiaShow"
        '
        'frm_bilheteiro_show
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 730)
        Me.Controls.Add(Me.grdControlCobranca)
        Me.Controls.Add(Me.grdControlDiaShow)
        Me.Controls.Add(Me.grdControlShow)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_bilheteiro_show"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Show"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtHoraVencimentoShow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimentoShow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimentoShow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoShow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtLimiteVip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLimiteVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraFinalVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalVenda.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicioVenda.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicioVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraAbertura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataShow.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataShow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDiaShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDiaShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlShow As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewShow As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlDiaShow As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDiaShow As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumeroShow As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoShow As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoraVencimentoShow As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpVencimentoShow As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDataShow As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNumeroIngresso As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHoraAbertura As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFinalVenda As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpInicioVenda As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtHoraFinalVenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLimiteVip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLimiteVenda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmbCobranca As System.Windows.Forms.ComboBox
    Friend WithEvents grdControlCobranca As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCobranca As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbModelosIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
End Class
