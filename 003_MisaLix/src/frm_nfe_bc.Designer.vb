<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_nfe_bc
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.chkIPI = New DevExpress.XtraEditors.CheckEdit()
        Me.grupoBc = New DevExpress.XtraEditors.GroupControl()
        Me.chkAcrescimo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSeguro = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFrete = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.chkIPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grupoBc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoBc.SuspendLayout()
        CType(Me.chkAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeguro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'chkIPI
        '
        Me.chkIPI.Location = New System.Drawing.Point(5, 24)
        Me.chkIPI.Name = "chkIPI"
        Me.chkIPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIPI.Properties.Appearance.Options.UseFont = True
        Me.chkIPI.Properties.Caption = "Adicionar IPI"
        Me.chkIPI.Size = New System.Drawing.Size(141, 19)
        Me.chkIPI.TabIndex = 0
        '
        'grupoBc
        '
        Me.grupoBc.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoBc.AppearanceCaption.Options.UseFont = True
        Me.grupoBc.Controls.Add(Me.chkAcrescimo)
        Me.grupoBc.Controls.Add(Me.chkSeguro)
        Me.grupoBc.Controls.Add(Me.chkFrete)
        Me.grupoBc.Controls.Add(Me.chkIPI)
        Me.grupoBc.Location = New System.Drawing.Point(2, 3)
        Me.grupoBc.Name = "grupoBc"
        Me.grupoBc.Size = New System.Drawing.Size(155, 124)
        Me.grupoBc.TabIndex = 1
        Me.grupoBc.Text = "Base Cálculo"
        '
        'chkAcrescimo
        '
        Me.chkAcrescimo.Location = New System.Drawing.Point(5, 99)
        Me.chkAcrescimo.Name = "chkAcrescimo"
        Me.chkAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.chkAcrescimo.Properties.Caption = "Adicionar Acréscimo"
        Me.chkAcrescimo.Size = New System.Drawing.Size(141, 19)
        Me.chkAcrescimo.TabIndex = 3
        '
        'chkSeguro
        '
        Me.chkSeguro.Location = New System.Drawing.Point(5, 74)
        Me.chkSeguro.Name = "chkSeguro"
        Me.chkSeguro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeguro.Properties.Appearance.Options.UseFont = True
        Me.chkSeguro.Properties.Caption = "Adicionar Seguro"
        Me.chkSeguro.Size = New System.Drawing.Size(133, 19)
        Me.chkSeguro.TabIndex = 2
        '
        'chkFrete
        '
        Me.chkFrete.Location = New System.Drawing.Point(5, 49)
        Me.chkFrete.Name = "chkFrete"
        Me.chkFrete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFrete.Properties.Appearance.Options.UseFont = True
        Me.chkFrete.Properties.Caption = "Adicionar Frete"
        Me.chkFrete.Size = New System.Drawing.Size(133, 19)
        Me.chkFrete.TabIndex = 1
        '
        'frm_nfe_bc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(160, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.grupoBc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_nfe_bc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "rfm_nfe_bc"
        CType(Me.chkIPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grupoBc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoBc.ResumeLayout(False)
        CType(Me.chkAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeguro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents chkIPI As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grupoBc As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkFrete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAcrescimo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSeguro As DevExpress.XtraEditors.CheckEdit

End Class
