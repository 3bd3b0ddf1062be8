Partial Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents SimpleButton61 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton59 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton58 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton57 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton56 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton54 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton53 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton50 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton51 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton52 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton47 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton49 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton46 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton36 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton55 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton60 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_completo))
        Me.SimpleButton61 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton59 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton58 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton57 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton56 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton54 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton53 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton50 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton51 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton52 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton47 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton48 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton49 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton44 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton45 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton46 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton40 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton38 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton33 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton32 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton28 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton55 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton43 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton42 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton41 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton60 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SuspendLayout()
        Me.SimpleButton61.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton61.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton61.Appearance.Options.UseFont = True
        Me.SimpleButton61.Appearance.Options.UseForeColor = True
        Me.SimpleButton61.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton61.Location = New System.Drawing.Point(854, 53)
        Me.SimpleButton61.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton61.Name = "SimpleButton61"
        Me.SimpleButton61.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton61.TabIndex = 82
        Me.SimpleButton61.Tag = "/"
        Me.SimpleButton61.Text = "/"
        Me.SimpleButton59.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton59.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton59.Appearance.Options.UseFont = True
        Me.SimpleButton59.Appearance.Options.UseForeColor = True
        Me.SimpleButton59.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton59.Location = New System.Drawing.Point(912, 53)
        Me.SimpleButton59.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton59.Name = "SimpleButton59"
        Me.SimpleButton59.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton59.TabIndex = 81
        Me.SimpleButton59.Tag = "*"
        Me.SimpleButton59.Text = "*"
        Me.SimpleButton58.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton58.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton58.Appearance.Options.UseFont = True
        Me.SimpleButton58.Appearance.Options.UseForeColor = True
        Me.SimpleButton58.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton58.Location = New System.Drawing.Point(854, 7)
        Me.SimpleButton58.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton58.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton58.Name = "SimpleButton58"
        Me.SimpleButton58.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton58.TabIndex = 80
        Me.SimpleButton58.Tag = "-"
        Me.SimpleButton58.Text = "-"
        Me.SimpleButton57.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton57.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton57.Appearance.Options.UseFont = True
        Me.SimpleButton57.Appearance.Options.UseForeColor = True
        Me.SimpleButton57.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton57.Location = New System.Drawing.Point(912, 6)
        Me.SimpleButton57.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton57.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton57.Name = "SimpleButton57"
        Me.SimpleButton57.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton57.TabIndex = 79
        Me.SimpleButton57.Tag = "+"
        Me.SimpleButton57.Text = "+"
        Me.SimpleButton56.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton56.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton56.Appearance.Options.UseFont = True
        Me.SimpleButton56.Appearance.Options.UseForeColor = True
        Me.SimpleButton56.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton56.Location = New System.Drawing.Point(680, 144)
        Me.SimpleButton56.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton56.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton56.Name = "SimpleButton56"
        Me.SimpleButton56.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton56.TabIndex = 78
        Me.SimpleButton56.Tag = "."
        Me.SimpleButton56.Text = "."
        Me.SimpleButton54.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton54.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton54.Appearance.Options.UseFont = True
        Me.SimpleButton54.Appearance.Options.UseForeColor = True
        Me.SimpleButton54.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton54.Location = New System.Drawing.Point(796, 145)
        Me.SimpleButton54.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton54.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton54.Name = "SimpleButton54"
        Me.SimpleButton54.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton54.TabIndex = 76
        Me.SimpleButton54.Tag = ","
        Me.SimpleButton54.Text = ","
        Me.SimpleButton53.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton53.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton53.Appearance.Options.UseFont = True
        Me.SimpleButton53.Appearance.Options.UseForeColor = True
        Me.SimpleButton53.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton53.Location = New System.Drawing.Point(738, 144)
        Me.SimpleButton53.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton53.Name = "SimpleButton53"
        Me.SimpleButton53.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton53.TabIndex = 75
        Me.SimpleButton53.Tag = "0"
        Me.SimpleButton53.Text = "0"
        Me.SimpleButton50.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton50.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton50.Appearance.Options.UseFont = True
        Me.SimpleButton50.Appearance.Options.UseForeColor = True
        Me.SimpleButton50.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton50.Location = New System.Drawing.Point(796, 99)
        Me.SimpleButton50.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton50.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton50.Name = "SimpleButton50"
        Me.SimpleButton50.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton50.TabIndex = 74
        Me.SimpleButton50.Tag = "9"
        Me.SimpleButton50.Text = "9"
        Me.SimpleButton51.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton51.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton51.Appearance.Options.UseFont = True
        Me.SimpleButton51.Appearance.Options.UseForeColor = True
        Me.SimpleButton51.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton51.Location = New System.Drawing.Point(738, 98)
        Me.SimpleButton51.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton51.Name = "SimpleButton51"
        Me.SimpleButton51.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton51.TabIndex = 73
        Me.SimpleButton51.Tag = "8"
        Me.SimpleButton51.Text = "8"
        Me.SimpleButton52.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton52.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton52.Appearance.Options.UseFont = True
        Me.SimpleButton52.Appearance.Options.UseForeColor = True
        Me.SimpleButton52.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton52.Location = New System.Drawing.Point(680, 98)
        Me.SimpleButton52.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton52.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton52.Name = "SimpleButton52"
        Me.SimpleButton52.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton52.TabIndex = 72
        Me.SimpleButton52.Tag = "7"
        Me.SimpleButton52.Text = "7"
        Me.SimpleButton47.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton47.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton47.Appearance.Options.UseFont = True
        Me.SimpleButton47.Appearance.Options.UseForeColor = True
        Me.SimpleButton47.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton47.Location = New System.Drawing.Point(796, 53)
        Me.SimpleButton47.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton47.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton47.Name = "SimpleButton47"
        Me.SimpleButton47.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton47.TabIndex = 71
        Me.SimpleButton47.Tag = "6"
        Me.SimpleButton47.Text = "6"
        Me.SimpleButton48.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton48.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton48.Appearance.Options.UseFont = True
        Me.SimpleButton48.Appearance.Options.UseForeColor = True
        Me.SimpleButton48.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton48.Location = New System.Drawing.Point(738, 52)
        Me.SimpleButton48.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton48.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton48.Name = "SimpleButton48"
        Me.SimpleButton48.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton48.TabIndex = 70
        Me.SimpleButton48.Tag = "5"
        Me.SimpleButton48.Text = "5"
        Me.SimpleButton49.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton49.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton49.Appearance.Options.UseFont = True
        Me.SimpleButton49.Appearance.Options.UseForeColor = True
        Me.SimpleButton49.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton49.Location = New System.Drawing.Point(680, 52)
        Me.SimpleButton49.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton49.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton49.Name = "SimpleButton49"
        Me.SimpleButton49.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton49.TabIndex = 69
        Me.SimpleButton49.Tag = "4"
        Me.SimpleButton49.Text = "4"
        Me.SimpleButton44.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton44.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton44.Appearance.Options.UseFont = True
        Me.SimpleButton44.Appearance.Options.UseForeColor = True
        Me.SimpleButton44.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton44.Location = New System.Drawing.Point(796, 7)
        Me.SimpleButton44.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton44.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton44.Name = "SimpleButton44"
        Me.SimpleButton44.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton44.TabIndex = 68
        Me.SimpleButton44.Tag = "3"
        Me.SimpleButton44.Text = "3"
        Me.SimpleButton45.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton45.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton45.Appearance.Options.UseFont = True
        Me.SimpleButton45.Appearance.Options.UseForeColor = True
        Me.SimpleButton45.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton45.Location = New System.Drawing.Point(738, 6)
        Me.SimpleButton45.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton45.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton45.Name = "SimpleButton45"
        Me.SimpleButton45.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton45.TabIndex = 67
        Me.SimpleButton45.Tag = "2"
        Me.SimpleButton45.Text = "2"
        Me.SimpleButton46.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton46.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton46.Appearance.Options.UseFont = True
        Me.SimpleButton46.Appearance.Options.UseForeColor = True
        Me.SimpleButton46.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton46.Location = New System.Drawing.Point(680, 6)
        Me.SimpleButton46.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton46.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton46.Name = "SimpleButton46"
        Me.SimpleButton46.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton46.TabIndex = 66
        Me.SimpleButton46.Tag = "1"
        Me.SimpleButton46.Text = "1"
        Me.SimpleButton40.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton40.Appearance.Options.UseForeColor = True
        Me.SimpleButton40.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton40.Location = New System.Drawing.Point(122, 144)
        Me.SimpleButton40.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton40.Name = "SimpleButton40"
        Me.SimpleButton40.Size = New System.Drawing.Size(367, 40)
        Me.SimpleButton40.TabIndex = 40
        Me.SimpleButton40.Tag = "ESPACO"
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.Appearance.Options.UseForeColor = True
        Me.SimpleButton39.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton39.Location = New System.Drawing.Point(413, 98)
        Me.SimpleButton39.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton39.TabIndex = 39
        Me.SimpleButton39.Tag = "M"
        Me.SimpleButton39.Text = "M"
        Me.SimpleButton38.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton38.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton38.Appearance.Options.UseFont = True
        Me.SimpleButton38.Appearance.Options.UseForeColor = True
        Me.SimpleButton38.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton38.Location = New System.Drawing.Point(355, 98)
        Me.SimpleButton38.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton38.Name = "SimpleButton38"
        Me.SimpleButton38.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton38.TabIndex = 38
        Me.SimpleButton38.Tag = "N"
        Me.SimpleButton38.Text = "N"
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.Appearance.Options.UseForeColor = True
        Me.SimpleButton37.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton37.Location = New System.Drawing.Point(296, 98)
        Me.SimpleButton37.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton37.TabIndex = 37
        Me.SimpleButton37.Tag = "B"
        Me.SimpleButton37.Text = "B"
        Me.SimpleButton36.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton36.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton36.Appearance.Options.UseFont = True
        Me.SimpleButton36.Appearance.Options.UseForeColor = True
        Me.SimpleButton36.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton36.Location = New System.Drawing.Point(238, 98)
        Me.SimpleButton36.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton36.Name = "SimpleButton36"
        Me.SimpleButton36.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton36.TabIndex = 36
        Me.SimpleButton36.Tag = "V"
        Me.SimpleButton36.Text = "V"
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.Appearance.Options.UseForeColor = True
        Me.SimpleButton35.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton35.Location = New System.Drawing.Point(180, 98)
        Me.SimpleButton35.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton35.TabIndex = 35
        Me.SimpleButton35.Tag = "C"
        Me.SimpleButton35.Text = "C"
        Me.SimpleButton34.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton34.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton34.Appearance.Options.UseFont = True
        Me.SimpleButton34.Appearance.Options.UseForeColor = True
        Me.SimpleButton34.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton34.Location = New System.Drawing.Point(122, 98)
        Me.SimpleButton34.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton34.Name = "SimpleButton34"
        Me.SimpleButton34.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton34.TabIndex = 34
        Me.SimpleButton34.Tag = "X"
        Me.SimpleButton34.Text = "X"
        Me.SimpleButton33.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton33.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton33.Appearance.Options.UseFont = True
        Me.SimpleButton33.Appearance.Options.UseForeColor = True
        Me.SimpleButton33.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton33.Location = New System.Drawing.Point(64, 98)
        Me.SimpleButton33.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton33.Name = "SimpleButton33"
        Me.SimpleButton33.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton33.TabIndex = 33
        Me.SimpleButton33.Tag = "Z"
        Me.SimpleButton33.Text = "Z"
        Me.SimpleButton32.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton32.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton32.Appearance.Options.UseFont = True
        Me.SimpleButton32.Appearance.Options.UseForeColor = True
        Me.SimpleButton32.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton32.Location = New System.Drawing.Point(506, 52)
        Me.SimpleButton32.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton32.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton32.Name = "SimpleButton32"
        Me.SimpleButton32.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton32.TabIndex = 32
        Me.SimpleButton32.Tag = "L"
        Me.SimpleButton32.Text = "L"
        Me.SimpleButton31.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton31.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton31.Appearance.Options.UseFont = True
        Me.SimpleButton31.Appearance.Options.UseForeColor = True
        Me.SimpleButton31.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton31.Location = New System.Drawing.Point(448, 52)
        Me.SimpleButton31.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton31.Name = "SimpleButton31"
        Me.SimpleButton31.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton31.TabIndex = 31
        Me.SimpleButton31.Tag = "K"
        Me.SimpleButton31.Text = "K"
        Me.SimpleButton30.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton30.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton30.Appearance.Options.UseFont = True
        Me.SimpleButton30.Appearance.Options.UseForeColor = True
        Me.SimpleButton30.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton30.Location = New System.Drawing.Point(390, 52)
        Me.SimpleButton30.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton30.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton30.TabIndex = 30
        Me.SimpleButton30.Tag = "J"
        Me.SimpleButton30.Text = "J"
        Me.SimpleButton29.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton29.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton29.Appearance.Options.UseFont = True
        Me.SimpleButton29.Appearance.Options.UseForeColor = True
        Me.SimpleButton29.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton29.Location = New System.Drawing.Point(326, 52)
        Me.SimpleButton29.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton29.Name = "SimpleButton29"
        Me.SimpleButton29.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton29.TabIndex = 29
        Me.SimpleButton29.Tag = "H"
        Me.SimpleButton29.Text = "H"
        Me.SimpleButton28.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton28.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton28.Appearance.Options.UseFont = True
        Me.SimpleButton28.Appearance.Options.UseForeColor = True
        Me.SimpleButton28.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton28.Location = New System.Drawing.Point(264, 52)
        Me.SimpleButton28.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton28.Name = "SimpleButton28"
        Me.SimpleButton28.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton28.TabIndex = 28
        Me.SimpleButton28.Tag = "G"
        Me.SimpleButton28.Text = "G"
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.Appearance.Options.UseForeColor = True
        Me.SimpleButton27.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton27.Location = New System.Drawing.Point(206, 52)
        Me.SimpleButton27.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton27.TabIndex = 27
        Me.SimpleButton27.Tag = "F"
        Me.SimpleButton27.Text = "F"
        Me.SimpleButton26.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton26.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton26.Appearance.Options.UseFont = True
        Me.SimpleButton26.Appearance.Options.UseForeColor = True
        Me.SimpleButton26.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton26.Location = New System.Drawing.Point(148, 52)
        Me.SimpleButton26.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton26.Name = "SimpleButton26"
        Me.SimpleButton26.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton26.TabIndex = 26
        Me.SimpleButton26.Tag = "D"
        Me.SimpleButton26.Text = "D"
        Me.SimpleButton25.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton25.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton25.Appearance.Options.UseFont = True
        Me.SimpleButton25.Appearance.Options.UseForeColor = True
        Me.SimpleButton25.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton25.Location = New System.Drawing.Point(90, 52)
        Me.SimpleButton25.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton25.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.SimpleButton25.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton25.TabIndex = 25
        Me.SimpleButton25.Tag = "S"
        Me.SimpleButton25.Text = "S"
        Me.SimpleButton24.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton24.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton24.Appearance.Options.UseFont = True
        Me.SimpleButton24.Appearance.Options.UseForeColor = True
        Me.SimpleButton24.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton24.Location = New System.Drawing.Point(32, 52)
        Me.SimpleButton24.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton24.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton24.TabIndex = 24
        Me.SimpleButton24.Tag = "A"
        Me.SimpleButton24.Text = "A"
        Me.SimpleButton23.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton23.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton23.Appearance.Options.UseFont = True
        Me.SimpleButton23.Appearance.Options.UseForeColor = True
        Me.SimpleButton23.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton23.Location = New System.Drawing.Point(529, 6)
        Me.SimpleButton23.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton23.TabIndex = 23
        Me.SimpleButton23.Tag = "P"
        Me.SimpleButton23.Text = "P"
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton22.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.Appearance.Options.UseForeColor = True
        Me.SimpleButton22.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton22.Location = New System.Drawing.Point(471, 6)
        Me.SimpleButton22.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton22.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton22.TabIndex = 22
        Me.SimpleButton22.Tag = "O"
        Me.SimpleButton22.Text = "O"
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.Appearance.Options.UseForeColor = True
        Me.SimpleButton21.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton21.Location = New System.Drawing.Point(413, 6)
        Me.SimpleButton21.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton21.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton21.TabIndex = 21
        Me.SimpleButton21.Tag = "I"
        Me.SimpleButton21.Text = "I"
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton20.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.Appearance.Options.UseForeColor = True
        Me.SimpleButton20.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton20.Location = New System.Drawing.Point(355, 6)
        Me.SimpleButton20.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton20.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton20.TabIndex = 20
        Me.SimpleButton20.Tag = "U"
        Me.SimpleButton20.Text = "U"
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton19.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.Appearance.Options.UseForeColor = True
        Me.SimpleButton19.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton19.Location = New System.Drawing.Point(296, 6)
        Me.SimpleButton19.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton19.TabIndex = 19
        Me.SimpleButton19.Tag = "Y"
        Me.SimpleButton19.Text = "Y"
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton18.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.Appearance.Options.UseForeColor = True
        Me.SimpleButton18.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton18.Location = New System.Drawing.Point(238, 6)
        Me.SimpleButton18.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton18.TabIndex = 18
        Me.SimpleButton18.Tag = "T"
        Me.SimpleButton18.Text = "T"
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton17.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.Appearance.Options.UseForeColor = True
        Me.SimpleButton17.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton17.Location = New System.Drawing.Point(180, 6)
        Me.SimpleButton17.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton17.TabIndex = 17
        Me.SimpleButton17.Tag = "R"
        Me.SimpleButton17.Text = "R"
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.Appearance.Options.UseForeColor = True
        Me.SimpleButton16.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton16.Location = New System.Drawing.Point(122, 6)
        Me.SimpleButton16.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton16.TabIndex = 16
        Me.SimpleButton16.Tag = "E"
        Me.SimpleButton16.Text = "E"
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton15.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Appearance.Options.UseForeColor = True
        Me.SimpleButton15.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton15.Location = New System.Drawing.Point(64, 6)
        Me.SimpleButton15.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton15.TabIndex = 15
        Me.SimpleButton15.Tag = "W"
        Me.SimpleButton15.Text = "W"
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Appearance.Options.UseForeColor = True
        Me.SimpleButton14.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(6, 6)
        Me.SimpleButton14.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton14.TabIndex = 14
        Me.SimpleButton14.Tag = "Q"
        Me.SimpleButton14.Text = "Q"
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseForeColor = True
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(6, 98)
        Me.SimpleButton3.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton3.TabIndex = 83
        Me.SimpleButton3.Tag = "@"
        Me.SimpleButton3.Text = "@"
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Appearance.Options.UseForeColor = True
        Me.SimpleButton4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(471, 98)
        Me.SimpleButton4.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton4.TabIndex = 84
        Me.SimpleButton4.Tag = "_"
        Me.SimpleButton4.Text = "_"
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Appearance.Options.UseForeColor = True
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(6, 144)
        Me.SimpleButton5.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(98, 40)
        Me.SimpleButton5.TabIndex = 85
        Me.SimpleButton5.Tag = ".COM.BR"
        Me.SimpleButton5.Text = ".COM.BR"
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Appearance.Options.UseForeColor = True
        Me.SimpleButton7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(912, 99)
        Me.SimpleButton7.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(52, 85)
        Me.SimpleButton7.TabIndex = 87
        Me.SimpleButton7.Tag = "%"
        Me.SimpleButton7.Text = "%"
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.Image = CType(resources.GetObject("SimpleButton6.Image"), System.Drawing.Image)
        Me.SimpleButton6.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton6.Location = New System.Drawing.Point(854, 98)
        Me.SimpleButton6.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(52, 86)
        Me.SimpleButton6.TabIndex = 86
        Me.SimpleButton6.Tag = "ENTER"
        Me.SimpleButton55.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton55.Appearance.Options.UseForeColor = True
        Me.SimpleButton55.Image = CType(resources.GetObject("SimpleButton55.Image"), System.Drawing.Image)
        Me.SimpleButton55.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton55.Location = New System.Drawing.Point(622, 52)
        Me.SimpleButton55.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton55.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton55.Name = "SimpleButton55"
        Me.SimpleButton55.Size = New System.Drawing.Size(52, 86)
        Me.SimpleButton55.TabIndex = 77
        Me.SimpleButton55.Tag = "ENTER"
        Me.SimpleButton43.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton43.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton43.Appearance.Options.UseFont = True
        Me.SimpleButton43.Appearance.Options.UseForeColor = True
        Me.SimpleButton43.Image = CType(resources.GetObject("SimpleButton43.Image"), System.Drawing.Image)
        Me.SimpleButton43.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton43.Location = New System.Drawing.Point(587, 6)
        Me.SimpleButton43.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton43.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton43.Name = "SimpleButton43"
        Me.SimpleButton43.Size = New System.Drawing.Size(87, 40)
        Me.SimpleButton43.TabIndex = 65
        Me.SimpleButton43.Tag = "VOLTA"
        Me.SimpleButton42.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton42.Appearance.Options.UseForeColor = True
        Me.SimpleButton42.Image = CType(resources.GetObject("SimpleButton42.Image"), System.Drawing.Image)
        Me.SimpleButton42.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton42.Location = New System.Drawing.Point(622, 144)
        Me.SimpleButton42.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton42.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton42.Name = "SimpleButton42"
        Me.SimpleButton42.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton42.TabIndex = 64
        Me.SimpleButton42.Tag = "DIREITA"
        Me.SimpleButton41.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton41.Appearance.Options.UseForeColor = True
        Me.SimpleButton41.Image = CType(resources.GetObject("SimpleButton41.Image"), System.Drawing.Image)
        Me.SimpleButton41.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton41.Location = New System.Drawing.Point(506, 144)
        Me.SimpleButton41.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton41.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton41.Name = "SimpleButton41"
        Me.SimpleButton41.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton41.TabIndex = 63
        Me.SimpleButton41.Tag = "ESQUERDA"
        Me.SimpleButton13.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton13.Appearance.Options.UseForeColor = True
        Me.SimpleButton13.Image = CType(resources.GetObject("SimpleButton13.Image"), System.Drawing.Image)
        Me.SimpleButton13.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton13.Location = New System.Drawing.Point(564, 144)
        Me.SimpleButton13.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton13.TabIndex = 62
        Me.SimpleButton13.Tag = "BAIXO"
        Me.SimpleButton2.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton2.Appearance.Options.UseForeColor = True
        Me.SimpleButton2.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SimpleButton2.Location = New System.Drawing.Point(564, 98)
        Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(52, 40)
        Me.SimpleButton2.TabIndex = 61
        Me.SimpleButton2.Tag = "CIMA"
        Me.SimpleButton60.Appearance.ForeColor = System.Drawing.SystemColors.Control
        Me.SimpleButton60.Appearance.Options.UseForeColor = True
        Me.SimpleButton60.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.SimpleButton60.Image = My.Resources.Resources.teclado_r3_c107
        Me.SimpleButton60.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton60.Location = New System.Drawing.Point(291, 224)
        Me.SimpleButton60.Name = "SimpleButton60"
        Me.SimpleButton60.Size = New System.Drawing.Size(137, 93)
        Me.SimpleButton60.TabIndex = 60
        Me.SimpleButton60.Tag = "ENTER"
        Me.SimpleButton1.Image = My.Resources.Resources.teclado_r1_c1
        Me.SimpleButton1.Location = New System.Drawing.Point(582, 245)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(81, 43)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Tag = "ESC"
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 189)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton61)
        Me.Controls.Add(Me.SimpleButton59)
        Me.Controls.Add(Me.SimpleButton58)
        Me.Controls.Add(Me.SimpleButton57)
        Me.Controls.Add(Me.SimpleButton56)
        Me.Controls.Add(Me.SimpleButton55)
        Me.Controls.Add(Me.SimpleButton54)
        Me.Controls.Add(Me.SimpleButton53)
        Me.Controls.Add(Me.SimpleButton50)
        Me.Controls.Add(Me.SimpleButton51)
        Me.Controls.Add(Me.SimpleButton52)
        Me.Controls.Add(Me.SimpleButton47)
        Me.Controls.Add(Me.SimpleButton48)
        Me.Controls.Add(Me.SimpleButton49)
        Me.Controls.Add(Me.SimpleButton44)
        Me.Controls.Add(Me.SimpleButton45)
        Me.Controls.Add(Me.SimpleButton46)
        Me.Controls.Add(Me.SimpleButton43)
        Me.Controls.Add(Me.SimpleButton42)
        Me.Controls.Add(Me.SimpleButton41)
        Me.Controls.Add(Me.SimpleButton13)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton60)
        Me.Controls.Add(Me.SimpleButton40)
        Me.Controls.Add(Me.SimpleButton39)
        Me.Controls.Add(Me.SimpleButton38)
        Me.Controls.Add(Me.SimpleButton37)
        Me.Controls.Add(Me.SimpleButton36)
        Me.Controls.Add(Me.SimpleButton35)
        Me.Controls.Add(Me.SimpleButton34)
        Me.Controls.Add(Me.SimpleButton33)
        Me.Controls.Add(Me.SimpleButton32)
        Me.Controls.Add(Me.SimpleButton31)
        Me.Controls.Add(Me.SimpleButton30)
        Me.Controls.Add(Me.SimpleButton29)
        Me.Controls.Add(Me.SimpleButton28)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.SimpleButton26)
        Me.Controls.Add(Me.SimpleButton25)
        Me.Controls.Add(Me.SimpleButton24)
        Me.Controls.Add(Me.SimpleButton23)
        Me.Controls.Add(Me.SimpleButton22)
        Me.Controls.Add(Me.SimpleButton21)
        Me.Controls.Add(Me.SimpleButton20)
        Me.Controls.Add(Me.SimpleButton19)
        Me.Controls.Add(Me.SimpleButton18)
        Me.Controls.Add(Me.SimpleButton17)
        Me.Controls.Add(Me.SimpleButton16)
        Me.Controls.Add(Me.SimpleButton15)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.SimpleButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_teclado_completo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_teclado_completo"
        Me.ResumeLayout(False)
    End Sub
End Class
