<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_clientes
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btngravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnprocurar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnvoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.pnlteclado = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtnome = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtsobrenome = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcpf = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtddd = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txttelefone = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdddcel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcelular = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtidentificacao = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcep = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtendereco = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtnumero = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcomplemento = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtreferencia = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbairro = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcidade = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtestado = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtemail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtobs = New DevExpress.XtraEditors.TextEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlteclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtnome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsobrenome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtddd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdddcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtidentificacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtendereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcomplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtreferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtestado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtobs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btngravar, Me.btnprocurar, Me.btnvoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(969, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'btngravar
        '
        Me.btngravar.Caption = "GRAVAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btngravar.Id = 2
        Me.btngravar.Name = "btngravar"
        '
        'btnprocurar
        '
        Me.btnprocurar.Caption = "PROCURAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.btnprocurar.Id = 3
        Me.btnprocurar.Name = "btnprocurar"
        '
        'btnvoltar
        '
        Me.btnvoltar.Caption = "VOLTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.btnvoltar.Id = 4
        Me.btnvoltar.Name = "btnvoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btngravar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnprocurar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnvoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 582)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(969, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'pnlteclado
        '
        Me.pnlteclado.Location = New System.Drawing.Point(0, 387)
        Me.pnlteclado.Name = "pnlteclado"
        Me.pnlteclado.Size = New System.Drawing.Size(969, 189)
        Me.pnlteclado.TabIndex = 1
        '
        'GroupControl1
        
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtnome)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtsobrenome)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtcpf)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtddd)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txttelefone)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.txtdddcel)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.txtcelular)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.txtidentificacao)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.txtcep)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtendereco)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.txtnumero)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.txtcomplemento)
        Me.GroupControl1.Controls.Add(Me.LabelControl13)
        Me.GroupControl1.Controls.Add(Me.txtreferencia)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.txtbairro)
        Me.GroupControl1.Controls.Add(Me.LabelControl15)
        Me.GroupControl1.Controls.Add(Me.txtcidade)
        Me.GroupControl1.Controls.Add(Me.LabelControl16)
        Me.GroupControl1.Controls.Add(Me.txtestado)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.txtemail)
        Me.GroupControl1.Controls.Add(Me.LabelControl18)
        Me.GroupControl1.Controls.Add(Me.txtobs)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 121)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(963, 260)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Dados do Cliente"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Nome"
        '
        'txtnome
        '
        Me.txtnome.Location = New System.Drawing.Point(12, 41)
        Me.txtnome.MenuManager = Me.RibbonControl1
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(300, 22)
        Me.txtnome.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(324, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Sobrenome"
        '
        'txtsobrenome
        '
        Me.txtsobrenome.Location = New System.Drawing.Point(324, 41)
        Me.txtsobrenome.MenuManager = Me.RibbonControl1
        Me.txtsobrenome.Name = "txtsobrenome"
        Me.txtsobrenome.Size = New System.Drawing.Size(300, 22)
        Me.txtsobrenome.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(636, 26)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "CPF/CNPJ"
        '
        'txtcpf
        '
        Me.txtcpf.Location = New System.Drawing.Point(636, 41)
        Me.txtcpf.MenuManager = Me.RibbonControl1
        Me.txtcpf.Name = "txtcpf"
        Me.txtcpf.Size = New System.Drawing.Size(200, 22)
        Me.txtcpf.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(848, 26)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "DDD"
        '
        'txtddd
        '
        Me.txtddd.Location = New System.Drawing.Point(848, 41)
        Me.txtddd.MenuManager = Me.RibbonControl1
        Me.txtddd.Name = "txtddd"
        Me.txtddd.Size = New System.Drawing.Size(50, 22)
        Me.txtddd.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 72)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Telefone"
        '
        'txttelefone
        '
        Me.txttelefone.Location = New System.Drawing.Point(12, 87)
        Me.txttelefone.MenuManager = Me.RibbonControl1
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(150, 22)
        Me.txttelefone.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(174, 72)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "DDD Cel."
        '
        'txtdddcel
        '
        Me.txtdddcel.Location = New System.Drawing.Point(174, 87)
        Me.txtdddcel.MenuManager = Me.RibbonControl1
        Me.txtdddcel.Name = "txtdddcel"
        Me.txtdddcel.Size = New System.Drawing.Size(50, 22)
        Me.txtdddcel.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(236, 72)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Celular"
        '
        'txtcelular
        '
        Me.txtcelular.Location = New System.Drawing.Point(236, 87)
        Me.txtcelular.MenuManager = Me.RibbonControl1
        Me.txtcelular.Name = "txtcelular"
        Me.txtcelular.Size = New System.Drawing.Size(150, 22)
        Me.txtcelular.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(398, 72)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Identificação"
        '
        'txtidentificacao
        '
        Me.txtidentificacao.Location = New System.Drawing.Point(398, 87)
        Me.txtidentificacao.MenuManager = Me.RibbonControl1
        Me.txtidentificacao.Name = "txtidentificacao"
        Me.txtidentificacao.Size = New System.Drawing.Size(200, 22)
        Me.txtidentificacao.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(610, 72)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "CEP"
        '
        'txtcep
        '
        Me.txtcep.Location = New System.Drawing.Point(610, 87)
        Me.txtcep.MenuManager = Me.RibbonControl1
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(100, 22)
        Me.txtcep.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 118)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Endereço"
        '
        'txtendereco
        '
        Me.txtendereco.Location = New System.Drawing.Point(12, 133)
        Me.txtendereco.MenuManager = Me.RibbonControl1
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(400, 22)
        Me.txtendereco.TabIndex = 9
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(424, 118)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Número"
        '
        'txtnumero
        '
        Me.txtnumero.Location = New System.Drawing.Point(424, 133)
        Me.txtnumero.MenuManager = Me.RibbonControl1
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Size = New System.Drawing.Size(80, 22)
        Me.txtnumero.TabIndex = 10
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(516, 118)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Complemento"
        '
        'txtcomplemento
        '
        Me.txtcomplemento.Location = New System.Drawing.Point(516, 133)
        Me.txtcomplemento.MenuManager = Me.RibbonControl1
        Me.txtcomplemento.Name = "txtcomplemento"
        Me.txtcomplemento.Size = New System.Drawing.Size(200, 22)
        Me.txtcomplemento.TabIndex = 11
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 164)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Referência"
        '
        'txtreferencia
        '
        Me.txtreferencia.Location = New System.Drawing.Point(12, 179)
        Me.txtreferencia.MenuManager = Me.RibbonControl1
        Me.txtreferencia.Name = "txtreferencia"
        Me.txtreferencia.Size = New System.Drawing.Size(300, 22)
        Me.txtreferencia.TabIndex = 12
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(324, 164)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Text = "Bairro"
        '
        'txtbairro
        '
        Me.txtbairro.Location = New System.Drawing.Point(324, 179)
        Me.txtbairro.MenuManager = Me.RibbonControl1
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Size = New System.Drawing.Size(250, 22)
        Me.txtbairro.TabIndex = 13
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(586, 164)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Text = "Cidade"
        '
        'txtcidade
        '
        Me.txtcidade.Location = New System.Drawing.Point(586, 179)
        Me.txtcidade.MenuManager = Me.RibbonControl1
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(250, 22)
        Me.txtcidade.TabIndex = 14
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(848, 164)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Text = "Estado"
        '
        'txtestado
        '
        Me.txtestado.Location = New System.Drawing.Point(848, 179)
        Me.txtestado.MenuManager = Me.RibbonControl1
        Me.txtestado.Name = "txtestado"
        Me.txtestado.Size = New System.Drawing.Size(80, 22)
        Me.txtestado.TabIndex = 15
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 210)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "E-mail"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(12, 225)
        Me.txtemail.MenuManager = Me.RibbonControl1
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(300, 22)
        Me.txtemail.TabIndex = 16
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(324, 210)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "Observação"
        '
        'txtobs
        '
        Me.txtobs.Location = New System.Drawing.Point(324, 225)
        Me.txtobs.MenuManager = Me.RibbonControl1
        Me.txtobs.Name = "txtobs"
        Me.txtobs.Size = New System.Drawing.Size(500, 22)
        Me.txtobs.TabIndex = 17
        '
        'frm_cadastro_clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 607)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlteclado)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cadastro_clientes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Clientes"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlteclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtnome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsobrenome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtddd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdddcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtidentificacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtendereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcomplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtreferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtestado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtobs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btngravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnprocurar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnvoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlteclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtsobrenome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcpf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtddd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttelefone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdddcel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcelular As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtidentificacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcep As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtendereco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcomplemento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtreferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbairro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcidade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtestado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtemail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtobs As DevExpress.XtraEditors.TextEdit
End Class
