<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mini_teclado_geral
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mini_teclado_geral))
Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant
Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
Me.SuspendLayout()
'
'SimpleButton13
'
Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton13.Appearance.Options.UseFont = True
Me.SimpleButton13.Image = CType(resources.GetObject("SimpleButton13.Image"), System.Drawing.Image)
Me.SimpleButton13.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
Me.SimpleButton13.Location = New System.Drawing.Point(181, 6)
Me.SimpleButton13.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton13.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton13.Name = "SimpleButton13"
Me.SimpleButton13.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton13.TabIndex = 141
Me.SimpleButton13.Tag = "VOLTA"
'
'SimpleButton12
'
Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton12.Appearance.Options.UseFont = True
Me.SimpleButton12.Image = CType(resources.GetObject("SimpleButton12.Image"), System.Drawing.Image)
Me.SimpleButton12.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
Me.SimpleButton12.Location = New System.Drawing.Point(180, 52)
Me.SimpleButton12.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton12.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton12.Name = "SimpleButton12"
Me.SimpleButton12.Size = New System.Drawing.Size(52, 132)
Me.SimpleButton12.TabIndex = 140
Me.SimpleButton12.Tag = "ENTER"
Me.SimpleButton12.Text = "ENTER"
'
'SimpleButton11
'
Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton11.Appearance.Options.UseFont = True
Me.SimpleButton11.Location = New System.Drawing.Point(122, 144)
Me.SimpleButton11.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton11.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton11.Name = "SimpleButton11"
Me.SimpleButton11.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton11.TabIndex = 139
Me.SimpleButton11.Tag = ","
Me.SimpleButton11.Text = ","
'
'SimpleButton10
'
Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton10.Appearance.Options.UseFont = True
Me.SimpleButton10.Location = New System.Drawing.Point(7, 144)
Me.SimpleButton10.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton10.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton10.Name = "SimpleButton10"
Me.SimpleButton10.Size = New System.Drawing.Size(110, 40)
Me.SimpleButton10.TabIndex = 138
Me.SimpleButton10.Tag = "0"
Me.SimpleButton10.Text = "0"
'
'SimpleButton9
'
Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton9.Appearance.Options.UseFont = True
Me.SimpleButton9.Location = New System.Drawing.Point(123, 98)
Me.SimpleButton9.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton9.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton9.Name = "SimpleButton9"
Me.SimpleButton9.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton9.TabIndex = 137
Me.SimpleButton9.Tag = "9"
Me.SimpleButton9.Text = "9"
'
'SimpleButton8
'
Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton8.Appearance.Options.UseFont = True
Me.SimpleButton8.Location = New System.Drawing.Point(65, 98)
Me.SimpleButton8.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton8.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton8.Name = "SimpleButton8"
Me.SimpleButton8.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton8.TabIndex = 136
Me.SimpleButton8.Tag = "8"
Me.SimpleButton8.Text = "8"
'
'SimpleButton7
'
Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton7.Appearance.Options.UseFont = True
Me.SimpleButton7.Location = New System.Drawing.Point(7, 98)
Me.SimpleButton7.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton7.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton7.Name = "SimpleButton7"
Me.SimpleButton7.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton7.TabIndex = 135
Me.SimpleButton7.Tag = "7"
Me.SimpleButton7.Text = "7"
'
'SimpleButton6
'
Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton6.Appearance.Options.UseFont = True
Me.SimpleButton6.Location = New System.Drawing.Point(122, 52)
Me.SimpleButton6.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton6.Name = "SimpleButton6"
Me.SimpleButton6.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton6.TabIndex = 134
Me.SimpleButton6.Tag = "6"
Me.SimpleButton6.Text = "6"
'
'SimpleButton5
'
Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton5.Appearance.Options.UseFont = True
Me.SimpleButton5.Location = New System.Drawing.Point(65, 52)
Me.SimpleButton5.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton5.Name = "SimpleButton5"
Me.SimpleButton5.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton5.TabIndex = 133
Me.SimpleButton5.Tag = "5"
Me.SimpleButton5.Text = "5"
'
'SimpleButton4
'
Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton4.Appearance.Options.UseFont = True
Me.SimpleButton4.Location = New System.Drawing.Point(7, 52)
Me.SimpleButton4.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton4.Name = "SimpleButton4"
Me.SimpleButton4.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton4.TabIndex = 132
Me.SimpleButton4.Tag = "4"
Me.SimpleButton4.Text = "4"
'
'SimpleButton3
'
Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton3.Appearance.Options.UseFont = True
Me.SimpleButton3.Location = New System.Drawing.Point(123, 6)
Me.SimpleButton3.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton3.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton3.Name = "SimpleButton3"
Me.SimpleButton3.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton3.TabIndex = 131
Me.SimpleButton3.Tag = "3"
Me.SimpleButton3.Text = "3"
'
'SimpleButton2
'
Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton2.Appearance.Options.UseFont = True
Me.SimpleButton2.Location = New System.Drawing.Point(65, 6)
Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton2.Name = "SimpleButton2"
Me.SimpleButton2.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton2.TabIndex = 130
Me.SimpleButton2.Tag = "2"
Me.SimpleButton2.Text = "2"
'
'SimpleButton1
'
Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SimpleButton1.Appearance.Options.UseFont = True
Me.SimpleButton1.Location = New System.Drawing.Point(7, 6)
Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
Me.SimpleButton1.Name = "SimpleButton1"
Me.SimpleButton1.Size = New System.Drawing.Size(52, 40)
Me.SimpleButton1.TabIndex = 129
Me.SimpleButton1.Tag = "1"
Me.SimpleButton1.Text = "1"
'
'DefaultLookAndFeel1
'
Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
'
'frm_mini_teclado_geral
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(238, 191)
Me.Controls.Add(Me.SimpleButton13)
Me.Controls.Add(Me.SimpleButton12)
Me.Controls.Add(Me.SimpleButton11)
Me.Controls.Add(Me.SimpleButton10)
Me.Controls.Add(Me.SimpleButton9)
Me.Controls.Add(Me.SimpleButton8)
Me.Controls.Add(Me.SimpleButton7)
Me.Controls.Add(Me.SimpleButton6)
Me.Controls.Add(Me.SimpleButton5)
Me.Controls.Add(Me.SimpleButton4)
Me.Controls.Add(Me.SimpleButton3)
Me.Controls.Add(Me.SimpleButton2)
Me.Controls.Add(Me.SimpleButton1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
Me.Name = "frm_mini_teclado_geral"
Me.Text = "frm_mini_teclado_geral"
Me.ResumeLayout(False)

End Sub
	Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
#End Region
End Class
