<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CofinsAliquota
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAliquota = New DevExpress.XtraEditors.TextEdit()
        Me.painelCofins = New DevExpress.XtraEditors.PanelControl()
        CType(Me.txtAliquota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelCofins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Aliquota Imposto"
        '
        'txtAliquota
        '
        Me.txtAliquota.Location = New System.Drawing.Point(12, 31)
        Me.txtAliquota.Name = "txtAliquota"
        Me.txtAliquota.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquota.Properties.Appearance.Options.UseFont = True
        Me.txtAliquota.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquota.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquota.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquota.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquota.Size = New System.Drawing.Size(157, 20)
        Me.txtAliquota.TabIndex = 4
        '
        'painelCofins
        '
        Me.painelCofins.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.painelCofins.Location = New System.Drawing.Point(12, 57)
        Me.painelCofins.Name = "painelCofins"
        Me.painelCofins.Size = New System.Drawing.Size(160, 213)
        Me.painelCofins.TabIndex = 6
        '
        'frm_CofinsAliquota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(181, 275)
        Me.ControlBox = False
        Me.Controls.Add(Me.painelCofins)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtAliquota)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_CofinsAliquota"
        Me.ShowInTaskbar = False
        Me.Text = "frm_CofinsAliquota"
        CType(Me.txtAliquota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelCofins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAliquota As DevExpress.XtraEditors.TextEdit
    Friend WithEvents painelCofins As DevExpress.XtraEditors.PanelControl
End Class
