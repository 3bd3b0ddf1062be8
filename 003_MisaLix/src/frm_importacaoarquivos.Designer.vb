<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_importacaoarquivos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_importacaoarquivos))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnAbrirArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportarArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.rpOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ofDialogAbrirArquivo = New System.Windows.Forms.OpenFileDialog()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlInformacoesArquivo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInformacoesArquivo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtArquivos = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlLogErro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLogErro = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grdControlInformacoesArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInformacoesArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArquivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.grdControlLogErro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLogErro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnAbrirArquivo, Me.btnImportarArquivo, Me.btnVoltar, Me.BarStaticItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpOperacao})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(627, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnAbrirArquivo
        '
        Me.btnAbrirArquivo.Caption = "Abrir Arquivo(F2)"
        Me.btnAbrirArquivo.Glyph = CType(resources.GetObject("btnAbrirArquivo.Glyph"), System.Drawing.Image)
        Me.btnAbrirArquivo.Id = 1
        Me.btnAbrirArquivo.LargeGlyph = CType(resources.GetObject("btnAbrirArquivo.LargeGlyph"), System.Drawing.Image)
        Me.btnAbrirArquivo.Name = "btnAbrirArquivo"
        '
        'btnImportarArquivo
        '
        Me.btnImportarArquivo.Caption = "Importar Informações do Arquivo(F5)"
        Me.btnImportarArquivo.Glyph = CType(resources.GetObject("btnImportarArquivo.Glyph"), System.Drawing.Image)
        Me.btnImportarArquivo.Id = 3
        Me.btnImportarArquivo.LargeGlyph = CType(resources.GetObject("btnImportarArquivo.LargeGlyph"), System.Drawing.Image)
        Me.btnImportarArquivo.Name = "btnImportarArquivo"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 5
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rpOperacao
        '
        Me.rpOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.rpOperacao.Name = "rpOperacao"
        Me.rpOperacao.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAbrirArquivo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImportarArquivo)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 511)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(627, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'ofDialogAbrirArquivo
        '
        Me.ofDialogAbrirArquivo.FileName = "AbrirArquivo"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtArquivos)
        Me.GroupControl1.Controls.Add(Me.grdControlInformacoesArquivo)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(627, 198)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Linhas do Arquivo"
        '
        'grdControlInformacoesArquivo
        '
        Me.grdControlInformacoesArquivo.Location = New System.Drawing.Point(5, 24)
        Me.grdControlInformacoesArquivo.MainView = Me.grdViewInformacoesArquivo
        Me.grdControlInformacoesArquivo.MenuManager = Me.RibbonControl1
        Me.grdControlInformacoesArquivo.Name = "grdControlInformacoesArquivo"
        Me.grdControlInformacoesArquivo.Size = New System.Drawing.Size(617, 171)
        Me.grdControlInformacoesArquivo.TabIndex = 3
        Me.grdControlInformacoesArquivo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInformacoesArquivo})
        '
        'grdViewInformacoesArquivo
        '
        Me.grdViewInformacoesArquivo.GridControl = Me.grdControlInformacoesArquivo
        Me.grdViewInformacoesArquivo.Name = "grdViewInformacoesArquivo"
        Me.grdViewInformacoesArquivo.OptionsView.ShowGroupPanel = False
        '
        'txtArquivos
        '
        Me.txtArquivos.Location = New System.Drawing.Point(98, 131)
        Me.txtArquivos.MenuManager = Me.RibbonControl1
        Me.txtArquivos.Name = "txtArquivos"
        Me.txtArquivos.Size = New System.Drawing.Size(337, 20)
        Me.txtArquivos.TabIndex = 4
        Me.txtArquivos.Visible = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.grdControlLogErro)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 316)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(627, 194)
        Me.GroupControl2.TabIndex = 7
        Me.GroupControl2.Text = "Log de Erro"
        '
        'grdControlLogErro
        '
        Me.grdControlLogErro.Location = New System.Drawing.Point(5, 25)
        Me.grdControlLogErro.MainView = Me.grdViewLogErro
        Me.grdControlLogErro.MenuManager = Me.RibbonControl1
        Me.grdControlLogErro.Name = "grdControlLogErro"
        Me.grdControlLogErro.Size = New System.Drawing.Size(617, 164)
        Me.grdControlLogErro.TabIndex = 0
        Me.grdControlLogErro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLogErro})
        '
        'grdViewLogErro
        '
        Me.grdViewLogErro.GridControl = Me.grdControlLogErro
        Me.grdViewLogErro.Name = "grdViewLogErro"
        Me.grdViewLogErro.OptionsView.ShowGroupPanel = False
        '
        'frm_importacaoarquivos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_importacaoarquivos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importação de arquivos XLSX"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grdControlInformacoesArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInformacoesArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArquivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.grdControlLogErro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLogErro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnAbrirArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportarArquivo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpOperacao As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ofDialogAbrirArquivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtArquivos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlInformacoesArquivo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewInformacoesArquivo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlLogErro As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLogErro As DevExpress.XtraGrid.Views.Grid.GridView
End Class
