<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_loadsistema
    Inherits System.Windows.Forms.Form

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

    'O Windows Form Designer precisa do procedimento abaixo
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_loadsistema))
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.pictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblstatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblversao = New DevExpress.XtraEditors.LabelControl()
        Me.marqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.lbllicenciado = New DevExpress.XtraEditors.LabelControl()
        Me.lblvencimento = New DevExpress.XtraEditors.LabelControl()
        Me.tmrinicio = New System.Windows.Forms.Timer(Me.components)
        Me.lblTextoEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.cboEmpresas = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtsenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtoperador = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pciConfirma = New DevExpress.XtraEditors.PictureEdit()
        Me.pctFechar = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.pictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtoperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pciConfirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFechar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 508)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Nothing
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(702, 20)
        '
        'pictureEdit2
        '
        Me.pictureEdit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pictureEdit2.EditValue = My.Resources.Resources.logogw
        Me.pictureEdit2.Location = New System.Drawing.Point(1193, 237)
        Me.pictureEdit2.Name = "pictureEdit2"
        Me.pictureEdit2.Properties.AllowFocused = False
        Me.pictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.pictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pictureEdit2.Properties.ShowMenu = False
        Me.pictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pictureEdit2.Size = New System.Drawing.Size(426, 166)
        Me.pictureEdit2.TabIndex = 15
        '
        'lblstatus
        '
        Me.lblstatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblstatus.Location = New System.Drawing.Point(156, 327)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(321, 19)
        Me.lblstatus.TabIndex = 18
        Me.lblstatus.Text = "Iniciando..."
        '
        'lblversao
        '
        Me.lblversao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblversao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblversao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblversao.Location = New System.Drawing.Point(156, 475)
        Me.lblversao.Name = "lblversao"
        Me.lblversao.Size = New System.Drawing.Size(244, 13)
        Me.lblversao.TabIndex = 17
        '
        'marqueeProgressBarControl1
        '
        Me.marqueeProgressBarControl1.EditValue = 0
        Me.marqueeProgressBarControl1.Location = New System.Drawing.Point(156, 352)
        Me.marqueeProgressBarControl1.Name = "marqueeProgressBarControl1"
        Me.marqueeProgressBarControl1.Size = New System.Drawing.Size(481, 17)
        Me.marqueeProgressBarControl1.TabIndex = 16
        '
        'PictureEdit3
        '
        Me.PictureEdit3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureEdit3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit3.EditValue = My.Resources.Resources.logo_gestor
        Me.PictureEdit3.Location = New System.Drawing.Point(1232, 120)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.AllowFocused = False
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Properties.ShowMenu = False
        Me.PictureEdit3.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit3.Size = New System.Drawing.Size(111, 48)
        Me.PictureEdit3.TabIndex = 20
        '
        'lbllicenciado
        '
        Me.lbllicenciado.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbllicenciado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbllicenciado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbllicenciado.Location = New System.Drawing.Point(156, 394)
        Me.lbllicenciado.Name = "lbllicenciado"
        Me.lbllicenciado.Size = New System.Drawing.Size(386, 14)
        Me.lbllicenciado.TabIndex = 21
        '
        'lblvencimento
        '
        Me.lblvencimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblvencimento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblvencimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblvencimento.Location = New System.Drawing.Point(155, 375)
        Me.lblvencimento.Name = "lblvencimento"
        Me.lblvencimento.Size = New System.Drawing.Size(387, 13)
        Me.lblvencimento.TabIndex = 22
        '
        'tmrinicio
        '
        Me.tmrinicio.Enabled = True
        Me.tmrinicio.Interval = 3000
        '
        'lblTextoEmpresa
        '
        Me.lblTextoEmpresa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoEmpresa.Location = New System.Drawing.Point(1067, 541)
        Me.lblTextoEmpresa.Name = "lblTextoEmpresa"
        Me.lblTextoEmpresa.Size = New System.Drawing.Size(113, 13)
        Me.lblTextoEmpresa.TabIndex = 28
        Me.lblTextoEmpresa.Text = "Seleção da Empresa"
        Me.lblTextoEmpresa.Visible = False
        '
        'cboEmpresas
        '
        Me.cboEmpresas.Enabled = False
        Me.cboEmpresas.EnterMoveNextControl = True
        Me.cboEmpresas.Location = New System.Drawing.Point(427, 193)
        Me.cboEmpresas.Name = "cboEmpresas"
        Me.cboEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpresas.Properties.Appearance.Options.UseFont = True
        Me.cboEmpresas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEmpresas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEmpresas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresas.Properties.NullText = "Selecione a Empresa"
        Me.cboEmpresas.Size = New System.Drawing.Size(200, 18)
        Me.cboEmpresas.TabIndex = 0
        '
        'txtsenha
        '
        Me.txtsenha.Enabled = False
        Me.txtsenha.Location = New System.Drawing.Point(427, 301)
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsenha.Properties.Appearance.Options.UseFont = True
        Me.txtsenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtsenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtsenha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtsenha.Properties.Mask.EditMask = "*"
        Me.txtsenha.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsenha.Properties.MaxLength = 20
        Me.txtsenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsenha.Size = New System.Drawing.Size(133, 18)
        Me.txtsenha.TabIndex = 2
        '
        'txtoperador
        '
        Me.txtoperador.Enabled = False
        Me.txtoperador.Location = New System.Drawing.Point(427, 248)
        Me.txtoperador.Name = "txtoperador"
        Me.txtoperador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoperador.Properties.Appearance.Options.UseFont = True
        Me.txtoperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtoperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtoperador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtoperador.Properties.MaxLength = 100
        Me.txtoperador.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtoperador.Size = New System.Drawing.Size(133, 18)
        Me.txtoperador.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(1263, 19)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Senha"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(1263, 55)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Operador"
        '
        'pciConfirma
        '
        Me.pciConfirma.EditValue = My.Resources.Resources.btn1
        Me.pciConfirma.Location = New System.Drawing.Point(582, 292)
        Me.pciConfirma.Name = "pciConfirma"
        Me.pciConfirma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pciConfirma.Size = New System.Drawing.Size(55, 35)
        Me.pciConfirma.TabIndex = 3
        '
        'pctFechar
        '
        Me.pctFechar.EditValue = My.Resources.Resources.close1
        Me.pctFechar.Location = New System.Drawing.Point(618, 10)
        Me.pctFechar.Name = "pctFechar"
        Me.pctFechar.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctFechar.Properties.Appearance.Options.UseBackColor = True
        Me.pctFechar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctFechar.Size = New System.Drawing.Size(21, 32)
        Me.pctFechar.TabIndex = 30
        '
        'frm_loadsistema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImage = My.Resources.Resources.final2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(806, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.pctFechar)
        Me.Controls.Add(Me.pciConfirma)
        Me.Controls.Add(Me.lblTextoEmpresa)
        Me.Controls.Add(Me.txtsenha)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.cboEmpresas)
        Me.Controls.Add(Me.txtoperador)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.marqueeProgressBarControl1)
        Me.Controls.Add(Me.lblvencimento)
        Me.Controls.Add(Me.lbllicenciado)
        Me.Controls.Add(Me.PictureEdit3)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.lblversao)
        Me.Controls.Add(Me.pictureEdit2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_loadsistema"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.SystemColors.ActiveCaption
        CType(Me.pictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtoperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pciConfirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFechar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Private WithEvents pictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents lblstatus As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblversao As DevExpress.XtraEditors.LabelControl
    Private WithEvents marqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Private WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Private WithEvents lbllicenciado As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblvencimento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrinicio As System.Windows.Forms.Timer
    Friend WithEvents txtsenha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtoperador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboEmpresas As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblTextoEmpresa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pciConfirma As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pctFechar As DevExpress.XtraEditors.PictureEdit
End Class
