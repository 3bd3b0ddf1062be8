<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_barra_progresso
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.prgBarraProgresso = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblTexto = New DevExpress.XtraEditors.LabelControl()
        CType(Me.prgBarraProgresso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'prgBarraProgresso
        '
        Me.prgBarraProgresso.Location = New System.Drawing.Point(4, 34)
        Me.prgBarraProgresso.Name = "prgBarraProgresso"
        Me.prgBarraProgresso.Properties.LookAndFeel.SkinName = "McSkin"
        Me.prgBarraProgresso.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prgBarraProgresso.ShowProgressInTaskBar = True
        Me.prgBarraProgresso.Size = New System.Drawing.Size(520, 25)
        Me.prgBarraProgresso.TabIndex = 0
        '
        'lblTexto
        '
        Me.lblTexto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTexto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTexto.Location = New System.Drawing.Point(3, 16)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(520, 13)
        Me.lblTexto.TabIndex = 1
        '
        'frm_barra_progresso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 65)
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.prgBarraProgresso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.LookAndFeel.SkinName = "McSkin"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frm_barra_progresso"
        Me.ShowInTaskbar = False
        CType(Me.prgBarraProgresso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents prgBarraProgresso As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTexto As DevExpress.XtraEditors.LabelControl

End Class
