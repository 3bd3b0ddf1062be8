<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_loadsistema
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_loadsistema))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.prgbarra = New DevExpress.XtraEditors.ProgressBarControl()
        Me.tmrload = New System.Windows.Forms.Timer(Me.components)
        Me.lblversao = New DevExpress.XtraEditors.LabelControl()
        Me.lblstatus = New DevExpress.XtraEditors.LabelControl()
        Me.lbllicenciado = New DevExpress.XtraEditors.LabelControl()
        Me.lblvencimento = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.prgbarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'prgbarra
        '
        Me.prgbarra.Location = New System.Drawing.Point(12, 166)
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.prgbarra.Size = New System.Drawing.Size(318, 18)
        Me.prgbarra.TabIndex = 1
        '
        'tmrload
        '
        Me.tmrload.Enabled = True
        Me.tmrload.Interval = 500
        '
        'lblversao
        '
        Me.lblversao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblversao.Location = New System.Drawing.Point(16, 247)
        Me.lblversao.Name = "lblversao"
        Me.lblversao.Size = New System.Drawing.Size(314, 13)
        Me.lblversao.TabIndex = 2
        Me.lblversao.Text = "Sistema Garçom Web"
        '
        'lblstatus
        '
        Me.lblstatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblstatus.Location = New System.Drawing.Point(16, 190)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(314, 13)
        Me.lblstatus.TabIndex = 3
        '
        'lbllicenciado
        '
        Me.lbllicenciado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllicenciado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbllicenciado.Location = New System.Drawing.Point(16, 209)
        Me.lbllicenciado.Name = "lbllicenciado"
        Me.lbllicenciado.Size = New System.Drawing.Size(314, 13)
        Me.lbllicenciado.TabIndex = 4
        '
        'lblvencimento
        '
        Me.lblvencimento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvencimento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblvencimento.Location = New System.Drawing.Point(16, 228)
        Me.lblvencimento.Name = "lblvencimento"
        Me.lblvencimento.Size = New System.Drawing.Size(314, 13)
        Me.lblvencimento.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.GW1
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(318, 148)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frm_loadsistema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 272)
        Me.Controls.Add(Me.lblvencimento)
        Me.Controls.Add(Me.lbllicenciado)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.lblversao)
        Me.Controls.Add(Me.prgbarra)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_loadsistema"
        Me.Opacity = 0.8R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carregando o Sistema"
        CType(Me.prgbarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents prgbarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents tmrload As System.Windows.Forms.Timer
    Friend WithEvents lblversao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblstatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbllicenciado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblvencimento As DevExpress.XtraEditors.LabelControl
End Class
