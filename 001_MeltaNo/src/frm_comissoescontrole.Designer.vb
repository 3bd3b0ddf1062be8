<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_comissoescontrole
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_comissoescontrole))
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDivisaoComissao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressaoSetor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirEntregador = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rgpDivisaoComissao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImpressaoSetor = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEntregador = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.grdControlComissao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewComissao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRepique = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRepique = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlTaxa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTaxa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Operador = New DevExpress.XtraTab.XtraTabPage()
        Me.Aba_Setor = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlAtendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAtendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlSetor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetor = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Operador.SuspendLayout()
        Me.Aba_Setor.SuspendLayout()
        CType(Me.grdControlAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAtendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSetor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSetor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarStaticItem1, Me.BarButtonItem2, Me.btnDivisaoComissao, Me.btnImpressaoSetor, Me.btnImprimirEntregador})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "IMPRIMIR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RESUMO(F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "VOLTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnDivisaoComissao
        '
        Me.btnDivisaoComissao.Caption = "Divisão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comissão"
        Me.btnDivisaoComissao.Glyph = CType(resources.GetObject("btnDivisaoComissao.Glyph"), System.Drawing.Image)
        Me.btnDivisaoComissao.Id = 4
        Me.btnDivisaoComissao.LargeGlyph = CType(resources.GetObject("btnDivisaoComissao.LargeGlyph"), System.Drawing.Image)
        Me.btnDivisaoComissao.Name = "btnDivisaoComissao"
        '
        'btnImpressaoSetor
        '
        Me.btnImpressaoSetor.Caption = "Comissão por" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setor"
        Me.btnImpressaoSetor.Glyph = CType(resources.GetObject("btnImpressaoSetor.Glyph"), System.Drawing.Image)
        Me.btnImpressaoSetor.Id = 5
        Me.btnImpressaoSetor.LargeGlyph = CType(resources.GetObject("btnImpressaoSetor.LargeGlyph"), System.Drawing.Image)
        Me.btnImpressaoSetor.Name = "btnImpressaoSetor"
        '
        'btnImprimirEntregador
        '
        Me.btnImprimirEntregador.Caption = "Resumo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entregador"
        Me.btnImprimirEntregador.Glyph = CType(resources.GetObject("btnImprimirEntregador.Glyph"), System.Drawing.Image)
        Me.btnImprimirEntregador.Id = 6
        Me.btnImprimirEntregador.LargeGlyph = CType(resources.GetObject("btnImprimirEntregador.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirEntregador.Name = "btnImprimirEntregador"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rgpDivisaoComissao, Me.rpgImpressaoSetor, Me.grupoEntregador, Me.RibbonPageGroup2})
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
        'rgpDivisaoComissao
        '
        Me.rgpDivisaoComissao.AllowTextClipping = False
        Me.rgpDivisaoComissao.ItemLinks.Add(Me.btnDivisaoComissao)
        Me.rgpDivisaoComissao.Name = "rgpDivisaoComissao"
        Me.rgpDivisaoComissao.ShowCaptionButton = False
        '
        'rpgImpressaoSetor
        '
        Me.rpgImpressaoSetor.AllowTextClipping = False
        Me.rpgImpressaoSetor.ItemLinks.Add(Me.btnImpressaoSetor)
        Me.rpgImpressaoSetor.Name = "rpgImpressaoSetor"
        Me.rpgImpressaoSetor.ShowCaptionButton = False
        '
        'grupoEntregador
        '
        Me.grupoEntregador.AllowTextClipping = False
        Me.grupoEntregador.ItemLinks.Add(Me.btnImprimirEntregador)
        Me.grupoEntregador.Name = "grupoEntregador"
        Me.grupoEntregador.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'grdControlComissao
        '
        Me.grdControlComissao.Location = New System.Drawing.Point(3, 27)
        Me.grdControlComissao.MainView = Me.grdViewComissao
        Me.grdControlComissao.MenuManager = Me.RibbonControl1
        Me.grdControlComissao.Name = "grdControlComissao"
        Me.grdControlComissao.Size = New System.Drawing.Size(324, 268)
        Me.grdControlComissao.TabIndex = 2
        Me.grdControlComissao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComissao})
        '
        'grdViewComissao
        '
        Me.grdViewComissao.GridControl = Me.grdControlComissao
        Me.grdViewComissao.Name = "grdViewComissao"
        '
        'grdControlRepique
        '
        Me.grdControlRepique.Location = New System.Drawing.Point(333, 27)
        Me.grdControlRepique.MainView = Me.grdViewRepique
        Me.grdControlRepique.MenuManager = Me.RibbonControl1
        Me.grdControlRepique.Name = "grdControlRepique"
        Me.grdControlRepique.Size = New System.Drawing.Size(326, 268)
        Me.grdControlRepique.TabIndex = 3
        Me.grdControlRepique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRepique})
        '
        'grdViewRepique
        '
        Me.grdViewRepique.GridControl = Me.grdControlRepique
        Me.grdViewRepique.Name = "grdViewRepique"
        '
        'grdControlTaxa
        '
        Me.grdControlTaxa.Location = New System.Drawing.Point(665, 27)
        Me.grdControlTaxa.MainView = Me.grdViewTaxa
        Me.grdControlTaxa.MenuManager = Me.RibbonControl1
        Me.grdControlTaxa.Name = "grdControlTaxa"
        Me.grdControlTaxa.Size = New System.Drawing.Size(330, 268)
        Me.grdControlTaxa.TabIndex = 4
        Me.grdControlTaxa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTaxa})
        '
        'grdViewTaxa
        '
        Me.grdViewTaxa.GridControl = Me.grdControlTaxa
        Me.grdViewTaxa.Name = "grdViewTaxa"
        '
        'ChartControl1
        '
        XyDiagram2.AxisX.Range.AlwaysShowZeroLevel = True
        XyDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.AlwaysShowZeroLevel = True
        XyDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XyDiagram2
        Me.ChartControl1.Location = New System.Drawing.Point(0, 301)
        Me.ChartControl1.Name = "ChartControl1"
        Series2.Name = "Series 1"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
        Me.ChartControl1.Size = New System.Drawing.Size(995, 198)
        Me.ChartControl1.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(3, 8)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "COMISSÃO MESA/CARTÃO"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(333, 8)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "REPIQUE"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(665, 8)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 13)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "TAXA DE ENTREGA"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 121)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Operador
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 530)
        Me.XtraTabControl1.TabIndex = 16
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Operador, Me.Aba_Setor})
        '
        'Aba_Operador
        '
        Me.Aba_Operador.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Operador.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Operador.Controls.Add(Me.grdControlTaxa)
        Me.Aba_Operador.Controls.Add(Me.LabelControl3)
        Me.Aba_Operador.Controls.Add(Me.ChartControl1)
        Me.Aba_Operador.Controls.Add(Me.LabelControl1)
        Me.Aba_Operador.Controls.Add(Me.LabelControl2)
        Me.Aba_Operador.Controls.Add(Me.grdControlRepique)
        Me.Aba_Operador.Controls.Add(Me.grdControlComissao)
        Me.Aba_Operador.Name = "Aba_Operador"
        Me.Aba_Operador.Size = New System.Drawing.Size(1002, 502)
        Me.Aba_Operador.Text = "Por Operador"
        '
        'Aba_Setor
        '
        Me.Aba_Setor.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Setor.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Setor.Controls.Add(Me.grdControlAtendente)
        Me.Aba_Setor.Controls.Add(Me.LabelControl5)
        Me.Aba_Setor.Controls.Add(Me.LabelControl4)
        Me.Aba_Setor.Controls.Add(Me.grdControlSetor)
        Me.Aba_Setor.Name = "Aba_Setor"
        Me.Aba_Setor.Size = New System.Drawing.Size(1002, 502)
        Me.Aba_Setor.Text = "Por Setor"
        '
        'grdControlAtendente
        '
        Me.grdControlAtendente.Location = New System.Drawing.Point(3, 225)
        Me.grdControlAtendente.MainView = Me.grdViewAtendente
        Me.grdControlAtendente.MenuManager = Me.RibbonControl1
        Me.grdControlAtendente.Name = "grdControlAtendente"
        Me.grdControlAtendente.Size = New System.Drawing.Size(992, 274)
        Me.grdControlAtendente.TabIndex = 13
        Me.grdControlAtendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAtendente})
        '
        'grdViewAtendente
        '
        Me.grdViewAtendente.GridControl = Me.grdControlAtendente
        Me.grdViewAtendente.Name = "grdViewAtendente"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(3, 206)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 12
        Me.LabelControl5.Text = "Atendente"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(3, 14)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Setor"
        '
        'grdControlSetor
        '
        Me.grdControlSetor.Location = New System.Drawing.Point(3, 33)
        Me.grdControlSetor.MainView = Me.grdViewSetor
        Me.grdControlSetor.MenuManager = Me.RibbonControl1
        Me.grdControlSetor.Name = "grdControlSetor"
        Me.grdControlSetor.Size = New System.Drawing.Size(992, 167)
        Me.grdControlSetor.TabIndex = 10
        Me.grdControlSetor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetor})
        '
        'grdViewSetor
        '
        Me.grdViewSetor.GridControl = Me.grdControlSetor
        Me.grdViewSetor.Name = "grdViewSetor"
        '
        'frm_comissoescontrole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_comissoescontrole"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Comissões"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Operador.ResumeLayout(False)
        Me.Aba_Operador.PerformLayout()
        Me.Aba_Setor.ResumeLayout(False)
        Me.Aba_Setor.PerformLayout()
        CType(Me.grdControlAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSetor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSetor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlComissao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewComissao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlRepique As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRepique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlTaxa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTaxa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Operador As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_Setor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlAtendente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewAtendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlSetor As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnDivisaoComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rgpDivisaoComissao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImpressaoSetor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgImpressaoSetor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirEntregador As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoEntregador As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
