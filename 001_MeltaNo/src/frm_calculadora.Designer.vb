<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_calculadora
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_calculadora))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.grdControlCalculadora = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCalculadora = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtvalor = New DevExpress.XtraEditors.TextEdit()
        Me.btn18 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn14 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn17 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn16 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn15 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn13 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn11 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn10 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn12 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.prgbarra = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvalor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(312, 115)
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
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Limpar(F3)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Imprimir(F5)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Carregar Valor(F9)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Voltar(Esc)"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 5
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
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
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 595)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(312, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'grdControlCalculadora
        '
        Me.grdControlCalculadora.Location = New System.Drawing.Point(0, 121)
        Me.grdControlCalculadora.MainView = Me.grdViewCalculadora
        Me.grdControlCalculadora.MenuManager = Me.RibbonControl1
        Me.grdControlCalculadora.Name = "grdControlCalculadora"
        Me.grdControlCalculadora.Size = New System.Drawing.Size(306, 200)
        Me.grdControlCalculadora.TabIndex = 5
        Me.grdControlCalculadora.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCalculadora})
        '
        'grdViewCalculadora
        '
        Me.grdViewCalculadora.GridControl = Me.grdControlCalculadora
        Me.grdViewCalculadora.Name = "grdViewCalculadora"
        '
        'txtvalor
        '
        Me.txtvalor.EditValue = ""
        Me.txtvalor.Location = New System.Drawing.Point(12, 38)
        Me.txtvalor.MenuManager = Me.RibbonControl1
        Me.txtvalor.Name = "txtvalor"
        Me.txtvalor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvalor.Properties.Appearance.Options.UseFont = True
        Me.txtvalor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtvalor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtvalor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtvalor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtvalor.Properties.MaxLength = 10
        Me.txtvalor.Size = New System.Drawing.Size(168, 32)
        Me.txtvalor.TabIndex = 7
        '
        'btn18
        '
        Me.btn18.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn18.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn18.Appearance.Options.UseFont = True
        Me.btn18.Appearance.Options.UseForeColor = True
        Me.btn18.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn18.Location = New System.Drawing.Point(244, 213)
        Me.btn18.LookAndFeel.SkinName = "McSkin"
        Me.btn18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn18.Name = "btn18"
        Me.btn18.Size = New System.Drawing.Size(52, 40)
        Me.btn18.TabIndex = 106
        Me.btn18.Tag = "%"
        Me.btn18.Text = "%"
        '
        'btn14
        '
        Me.btn14.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.btn14.Appearance.Options.UseForeColor = True
        Me.btn14.Image = CType(resources.GetObject("btn14.Image"), System.Drawing.Image)
        Me.btn14.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btn14.Location = New System.Drawing.Point(186, 121)
        Me.btn14.LookAndFeel.SkinName = "McSkin"
        Me.btn14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn14.Name = "btn14"
        Me.btn14.Size = New System.Drawing.Size(52, 132)
        Me.btn14.TabIndex = 105
        Me.btn14.Tag = "ENTER"
        '
        'btn17
        '
        Me.btn17.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn17.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn17.Appearance.Options.UseFont = True
        Me.btn17.Appearance.Options.UseForeColor = True
        Me.btn17.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn17.Location = New System.Drawing.Point(244, 167)
        Me.btn17.LookAndFeel.SkinName = "McSkin"
        Me.btn17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn17.Name = "btn17"
        Me.btn17.Size = New System.Drawing.Size(52, 40)
        Me.btn17.TabIndex = 104
        Me.btn17.Tag = "/"
        Me.btn17.Text = "/"
        '
        'btn16
        '
        Me.btn16.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn16.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn16.Appearance.Options.UseFont = True
        Me.btn16.Appearance.Options.UseForeColor = True
        Me.btn16.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn16.Location = New System.Drawing.Point(244, 121)
        Me.btn16.LookAndFeel.SkinName = "McSkin"
        Me.btn16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn16.Name = "btn16"
        Me.btn16.Size = New System.Drawing.Size(52, 40)
        Me.btn16.TabIndex = 103
        Me.btn16.Tag = "*"
        Me.btn16.Text = "*"
        '
        'btn15
        '
        Me.btn15.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn15.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn15.Appearance.Options.UseFont = True
        Me.btn15.Appearance.Options.UseForeColor = True
        Me.btn15.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn15.Location = New System.Drawing.Point(244, 75)
        Me.btn15.LookAndFeel.SkinName = "McSkin"
        Me.btn15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn15.Name = "btn15"
        Me.btn15.Size = New System.Drawing.Size(52, 40)
        Me.btn15.TabIndex = 102
        Me.btn15.Tag = "-"
        Me.btn15.Text = "-"
        '
        'btn13
        '
        Me.btn13.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn13.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn13.Appearance.Options.UseFont = True
        Me.btn13.Appearance.Options.UseForeColor = True
        Me.btn13.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn13.Location = New System.Drawing.Point(186, 75)
        Me.btn13.LookAndFeel.SkinName = "McSkin"
        Me.btn13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn13.Name = "btn13"
        Me.btn13.Size = New System.Drawing.Size(52, 40)
        Me.btn13.TabIndex = 101
        Me.btn13.Tag = "+"
        Me.btn13.Text = "+"
        '
        'btn11
        '
        Me.btn11.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn11.Appearance.Options.UseFont = True
        Me.btn11.Appearance.Options.UseForeColor = True
        Me.btn11.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn11.Location = New System.Drawing.Point(128, 214)
        Me.btn11.LookAndFeel.SkinName = "McSkin"
        Me.btn11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(52, 40)
        Me.btn11.TabIndex = 99
        Me.btn11.Tag = ","
        Me.btn11.Text = ","
        '
        'btn10
        '
        Me.btn10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn10.Appearance.Options.UseFont = True
        Me.btn10.Appearance.Options.UseForeColor = True
        Me.btn10.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn10.Location = New System.Drawing.Point(12, 213)
        Me.btn10.LookAndFeel.SkinName = "McSkin"
        Me.btn10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(110, 40)
        Me.btn10.TabIndex = 98
        Me.btn10.Tag = "0"
        Me.btn10.Text = "0"
        '
        'btn9
        '
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Appearance.Options.UseForeColor = True
        Me.btn9.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn9.Location = New System.Drawing.Point(128, 168)
        Me.btn9.LookAndFeel.SkinName = "McSkin"
        Me.btn9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(52, 40)
        Me.btn9.TabIndex = 97
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        '
        'btn8
        '
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Appearance.Options.UseForeColor = True
        Me.btn8.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn8.Location = New System.Drawing.Point(70, 167)
        Me.btn8.LookAndFeel.SkinName = "McSkin"
        Me.btn8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(52, 40)
        Me.btn8.TabIndex = 96
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        '
        'btn7
        '
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Appearance.Options.UseForeColor = True
        Me.btn7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn7.Location = New System.Drawing.Point(12, 167)
        Me.btn7.LookAndFeel.SkinName = "McSkin"
        Me.btn7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(52, 40)
        Me.btn7.TabIndex = 95
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        '
        'btn6
        '
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Appearance.Options.UseForeColor = True
        Me.btn6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn6.Location = New System.Drawing.Point(128, 122)
        Me.btn6.LookAndFeel.SkinName = "McSkin"
        Me.btn6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(52, 40)
        Me.btn6.TabIndex = 94
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        '
        'btn5
        '
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseForeColor = True
        Me.btn5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn5.Location = New System.Drawing.Point(70, 121)
        Me.btn5.LookAndFeel.SkinName = "McSkin"
        Me.btn5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(52, 40)
        Me.btn5.TabIndex = 93
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        '
        'btn4
        '
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseForeColor = True
        Me.btn4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn4.Location = New System.Drawing.Point(12, 121)
        Me.btn4.LookAndFeel.SkinName = "McSkin"
        Me.btn4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(52, 40)
        Me.btn4.TabIndex = 92
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        '
        'btn3
        '
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseForeColor = True
        Me.btn3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn3.Location = New System.Drawing.Point(128, 76)
        Me.btn3.LookAndFeel.SkinName = "McSkin"
        Me.btn3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(52, 40)
        Me.btn3.TabIndex = 91
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        '
        'btn2
        '
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseForeColor = True
        Me.btn2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn2.Location = New System.Drawing.Point(70, 75)
        Me.btn2.LookAndFeel.SkinName = "McSkin"
        Me.btn2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(52, 40)
        Me.btn2.TabIndex = 90
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseForeColor = True
        Me.btn1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn1.Location = New System.Drawing.Point(12, 75)
        Me.btn1.LookAndFeel.SkinName = "McSkin"
        Me.btn1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(52, 40)
        Me.btn1.TabIndex = 89
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        '
        'btn12
        '
        Me.btn12.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btn12.Appearance.Options.UseFont = True
        Me.btn12.Appearance.Options.UseForeColor = True
        Me.btn12.Image = CType(resources.GetObject("btn12.Image"), System.Drawing.Image)
        Me.btn12.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btn12.Location = New System.Drawing.Point(186, 34)
        Me.btn12.LookAndFeel.SkinName = "McSkin"
        Me.btn12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(110, 40)
        Me.btn12.TabIndex = 88
        Me.btn12.Tag = "VOLTA"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Image = CType(resources.GetObject("GroupControl1.AppearanceCaption.Image"), System.Drawing.Image)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseImage = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtvalor)
        Me.GroupControl1.Controls.Add(Me.btn18)
        Me.GroupControl1.Controls.Add(Me.btn12)
        Me.GroupControl1.Controls.Add(Me.btn14)
        Me.GroupControl1.Controls.Add(Me.btn1)
        Me.GroupControl1.Controls.Add(Me.btn17)
        Me.GroupControl1.Controls.Add(Me.btn2)
        Me.GroupControl1.Controls.Add(Me.btn16)
        Me.GroupControl1.Controls.Add(Me.btn3)
        Me.GroupControl1.Controls.Add(Me.btn15)
        Me.GroupControl1.Controls.Add(Me.btn4)
        Me.GroupControl1.Controls.Add(Me.btn13)
        Me.GroupControl1.Controls.Add(Me.btn5)
        Me.GroupControl1.Controls.Add(Me.btn6)
        Me.GroupControl1.Controls.Add(Me.btn11)
        Me.GroupControl1.Controls.Add(Me.btn7)
        Me.GroupControl1.Controls.Add(Me.btn10)
        Me.GroupControl1.Controls.Add(Me.btn8)
        Me.GroupControl1.Controls.Add(Me.btn9)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 327)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(306, 264)
        Me.GroupControl1.TabIndex = 107
        Me.GroupControl1.Text = "Operadores"
        '
        'prgbarra
        '
        Me.prgbarra.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgbarra.Appearance.Options.UseBackColor = True
        Me.prgbarra.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgbarra.AppearanceCaption.Options.UseFont = True
        Me.prgbarra.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgbarra.AppearanceDescription.Options.UseFont = True
        Me.prgbarra.Caption = "Processando"
        Me.prgbarra.Description = "Aguarde..."
        Me.prgbarra.Location = New System.Drawing.Point(26, 289)
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Size = New System.Drawing.Size(246, 66)
        Me.prgbarra.TabIndex = 110
        Me.prgbarra.Text = "ProgressPanel1"
        Me.prgbarra.Visible = False
        '
        'frm_calculadora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 620)
        Me.ControlBox = False
        Me.Controls.Add(Me.prgbarra)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grdControlCalculadora)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_calculadora"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculadora"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvalor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlCalculadora As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCalculadora As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtvalor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btn18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents prgbarra As DevExpress.XtraWaitForm.ProgressPanel
End Class
