Partial Class frm_nfe_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_gestor))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHabilita = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilita = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirNFe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCartaCorrecao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInutilizacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirDanfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportarDanfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultarDetalhe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirEvento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPesquisaData = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisaCriterio = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.txtCriterioProcura = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlNfe = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNfe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEventos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlDuplicata = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDuplicata = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tcgDetalhe = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.Aba_Produtos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Duplicata = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Eventos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDuplicata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDuplicata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcgDetalhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Produtos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Duplicata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Eventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnHabilita, Me.btnDesabilita, Me.btnExcluirNFe, Me.btnCartaCorrecao, Me.btnInutilizacao, Me.btnImprimirDanfe, Me.btnEnviarEmail, Me.btnExportarDanfe, Me.btnVoltar, Me.btnOcultarDetalhe, Me.btnImprimirEvento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 13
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
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnHabilita
        '
        Me.btnHabilita.Caption = "Habilita" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnHabilita.Glyph = CType(resources.GetObject("btnHabilita.Glyph"), System.Drawing.Image)
        Me.btnHabilita.Id = 2
        Me.btnHabilita.LargeGlyph = CType(resources.GetObject("btnHabilita.LargeGlyph"), System.Drawing.Image)
        Me.btnHabilita.Name = "btnHabilita"
        '
        'btnDesabilita
        '
        Me.btnDesabilita.Caption = "Desabilita" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnDesabilita.Glyph = CType(resources.GetObject("btnDesabilita.Glyph"), System.Drawing.Image)
        Me.btnDesabilita.Id = 3
        Me.btnDesabilita.LargeGlyph = CType(resources.GetObject("btnDesabilita.LargeGlyph"), System.Drawing.Image)
        Me.btnDesabilita.Name = "btnDesabilita"
        '
        'btnExcluirNFe
        '
        Me.btnExcluirNFe.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFe"
        Me.btnExcluirNFe.Glyph = CType(resources.GetObject("btnExcluirNFe.Glyph"), System.Drawing.Image)
        Me.btnExcluirNFe.Id = 4
        Me.btnExcluirNFe.LargeGlyph = CType(resources.GetObject("btnExcluirNFe.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirNFe.Name = "btnExcluirNFe"
        '
        'btnCartaCorrecao
        '
        Me.btnCartaCorrecao.Caption = "Carta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Correção"
        Me.btnCartaCorrecao.Glyph = CType(resources.GetObject("btnCartaCorrecao.Glyph"), System.Drawing.Image)
        Me.btnCartaCorrecao.Id = 5
        Me.btnCartaCorrecao.LargeGlyph = CType(resources.GetObject("btnCartaCorrecao.LargeGlyph"), System.Drawing.Image)
        Me.btnCartaCorrecao.Name = "btnCartaCorrecao"
        '
        'btnInutilizacao
        '
        Me.btnInutilizacao.Caption = "Inutilização"
        Me.btnInutilizacao.Glyph = CType(resources.GetObject("btnInutilizacao.Glyph"), System.Drawing.Image)
        Me.btnInutilizacao.Id = 6
        Me.btnInutilizacao.LargeGlyph = CType(resources.GetObject("btnInutilizacao.LargeGlyph"), System.Drawing.Image)
        Me.btnInutilizacao.Name = "btnInutilizacao"
        '
        'btnImprimirDanfe
        '
        Me.btnImprimirDanfe.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Danfe"
        Me.btnImprimirDanfe.Glyph = CType(resources.GetObject("btnImprimirDanfe.Glyph"), System.Drawing.Image)
        Me.btnImprimirDanfe.Id = 7
        Me.btnImprimirDanfe.LargeGlyph = CType(resources.GetObject("btnImprimirDanfe.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirDanfe.Name = "btnImprimirDanfe"
        '
        'btnEnviarEmail
        '
        Me.btnEnviarEmail.Caption = "Enviar Danfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e Xml"
        Me.btnEnviarEmail.Glyph = CType(resources.GetObject("btnEnviarEmail.Glyph"), System.Drawing.Image)
        Me.btnEnviarEmail.Id = 8
        Me.btnEnviarEmail.LargeGlyph = CType(resources.GetObject("btnEnviarEmail.LargeGlyph"), System.Drawing.Image)
        Me.btnEnviarEmail.Name = "btnEnviarEmail"
        '
        'btnExportarDanfe
        '
        Me.btnExportarDanfe.Caption = "Exportar Danfe" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e Xml"
        Me.btnExportarDanfe.Glyph = CType(resources.GetObject("btnExportarDanfe.Glyph"), System.Drawing.Image)
        Me.btnExportarDanfe.Id = 9
        Me.btnExportarDanfe.LargeGlyph = CType(resources.GetObject("btnExportarDanfe.LargeGlyph"), System.Drawing.Image)
        Me.btnExportarDanfe.Name = "btnExportarDanfe"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 10
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnOcultarDetalhe
        '
        Me.btnOcultarDetalhe.Caption = "Ocultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detalhe"
        Me.btnOcultarDetalhe.Glyph = CType(resources.GetObject("btnOcultarDetalhe.Glyph"), System.Drawing.Image)
        Me.btnOcultarDetalhe.Id = 11
        Me.btnOcultarDetalhe.LargeGlyph = CType(resources.GetObject("btnOcultarDetalhe.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultarDetalhe.Name = "btnOcultarDetalhe"
        '
        'btnImprimirEvento
        '
        Me.btnImprimirEvento.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Evento"
        Me.btnImprimirEvento.Glyph = CType(resources.GetObject("btnImprimirEvento.Glyph"), System.Drawing.Image)
        Me.btnImprimirEvento.Id = 12
        Me.btnImprimirEvento.LargeGlyph = CType(resources.GetObject("btnImprimirEvento.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirEvento.Name = "btnImprimirEvento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup11, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup10, Me.RibbonPageGroup9})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnHabilita)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnDesabilita)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluirNFe)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCartaCorrecao)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInutilizacao)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnImprimirDanfe)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnImprimirEvento)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnEnviarEmail)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnExportarDanfe)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnOcultarDetalhe)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaData)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaCriterio)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicial)
        Me.LayoutControl1.Controls.Add(Me.txtCriterioProcura)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.grdControlNfe)
        Me.LayoutControl1.Controls.Add(Me.grdControlProduto)
        Me.LayoutControl1.Controls.Add(Me.grdControlEventos)
        Me.LayoutControl1.Controls.Add(Me.grdControlDuplicata)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 522)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPesquisaData
        '
        Me.btnPesquisaData.Image = CType(resources.GetObject("btnPesquisaData.Image"), System.Drawing.Image)
        Me.btnPesquisaData.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaData.Location = New System.Drawing.Point(963, 30)
        Me.btnPesquisaData.Name = "btnPesquisaData"
        Me.btnPesquisaData.Size = New System.Drawing.Size(40, 36)
        Me.btnPesquisaData.StyleController = Me.LayoutControl1
        Me.btnPesquisaData.TabIndex = 10
        Me.btnPesquisaData.Text = "SimpleButton2"
        '
        'btnPesquisaCriterio
        '
        Me.btnPesquisaCriterio.Image = CType(resources.GetObject("btnPesquisaCriterio.Image"), System.Drawing.Image)
        Me.btnPesquisaCriterio.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaCriterio.Location = New System.Drawing.Point(709, 30)
        Me.btnPesquisaCriterio.Name = "btnPesquisaCriterio"
        Me.btnPesquisaCriterio.Size = New System.Drawing.Size(40, 36)
        Me.btnPesquisaCriterio.StyleController = Me.LayoutControl1
        Me.btnPesquisaCriterio.TabIndex = 9
        Me.btnPesquisaCriterio.Text = "SimpleButton1"
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = Nothing
        Me.dtpFinal.Location = New System.Drawing.Point(858, 46)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(101, 20)
        Me.dtpFinal.StyleController = Me.LayoutControl1
        Me.dtpFinal.TabIndex = 8
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2016, 6, 18, 12, 11, 13, 897)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(753, 46)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(101, 20)
        Me.dtpInicial.StyleController = Me.LayoutControl1
        Me.dtpInicial.TabIndex = 7
        '
        'txtCriterioProcura
        '
        Me.txtCriterioProcura.Location = New System.Drawing.Point(149, 46)
        Me.txtCriterioProcura.MenuManager = Me.RibbonControl1
        Me.txtCriterioProcura.Name = "txtCriterioProcura"
        Me.txtCriterioProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioProcura.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioProcura.Size = New System.Drawing.Size(556, 20)
        Me.txtCriterioProcura.StyleController = Me.LayoutControl1
        Me.txtCriterioProcura.TabIndex = 6
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.EnterMoveNextControl = True
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(5, 46)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(140, 20)
        Me.cmbOpcaoProcura.StyleController = Me.LayoutControl1
        Me.cmbOpcaoProcura.TabIndex = 5
        '
        'grdControlNfe
        '
        Me.grdControlNfe.Location = New System.Drawing.Point(2, 73)
        Me.grdControlNfe.MainView = Me.grdViewNfe
        Me.grdControlNfe.MenuManager = Me.RibbonControl1
        Me.grdControlNfe.Name = "grdControlNfe"
        Me.grdControlNfe.Size = New System.Drawing.Size(1004, 230)
        Me.grdControlNfe.TabIndex = 4
        Me.grdControlNfe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNfe})
        '
        'grdViewNfe
        '
        Me.grdViewNfe.GridControl = Me.grdControlNfe
        Me.grdViewNfe.Name = "grdViewNfe"
        '
        'grdControlProduto
        '
        Me.grdControlProduto.Location = New System.Drawing.Point(5, 332)
        Me.grdControlProduto.MainView = Me.grdViewProduto
        Me.grdControlProduto.MenuManager = Me.RibbonControl1
        Me.grdControlProduto.Name = "grdControlProduto"
        Me.grdControlProduto.Size = New System.Drawing.Size(998, 185)
        Me.grdControlProduto.TabIndex = 11
        Me.grdControlProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProduto})
        '
        'grdViewProduto
        '
        Me.grdViewProduto.GridControl = Me.grdControlProduto
        Me.grdViewProduto.Name = "grdViewProduto"
        '
        'grdControlEventos
        '
        Me.grdControlEventos.Location = New System.Drawing.Point(5, 332)
        Me.grdControlEventos.MainView = Me.grdViewEventos
        Me.grdControlEventos.MenuManager = Me.RibbonControl1
        Me.grdControlEventos.Name = "grdControlEventos"
        Me.grdControlEventos.Size = New System.Drawing.Size(998, 185)
        Me.grdControlEventos.TabIndex = 13
        Me.grdControlEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEventos})
        '
        'grdViewEventos
        '
        Me.grdViewEventos.GridControl = Me.grdControlEventos
        Me.grdViewEventos.Name = "grdViewEventos"
        '
        'grdControlDuplicata
        '
        Me.grdControlDuplicata.Location = New System.Drawing.Point(5, 332)
        Me.grdControlDuplicata.MainView = Me.grdViewDuplicata
        Me.grdControlDuplicata.MenuManager = Me.RibbonControl1
        Me.grdControlDuplicata.Name = "grdControlDuplicata"
        Me.grdControlDuplicata.Size = New System.Drawing.Size(998, 185)
        Me.grdControlDuplicata.TabIndex = 12
        Me.grdControlDuplicata.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDuplicata})
        '
        'grdViewDuplicata
        '
        Me.grdViewDuplicata.GridControl = Me.grdControlDuplicata
        Me.grdViewDuplicata.Name = "grdViewDuplicata"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.tcgDetalhe})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 522)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlNfe
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1008, 234)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Procura"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1008, 71)
        Me.LayoutControlGroup2.Text = "Procura"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbOpcaoProcura
        Me.LayoutControlItem2.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Opção de Procura"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtCriterioProcura
        Me.LayoutControlItem3.CustomizationFormText = "Critério de Procura"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(144, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(560, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Critério de Procura"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnPesquisaCriterio
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(704, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dtpInicial
        Me.LayoutControlItem4.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(748, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Inicial"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dtpFinal
        Me.LayoutControlItem5.CustomizationFormText = "Data Final"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(853, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Data Final"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPesquisaData
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(958, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'tcgDetalhe
        '
        Me.tcgDetalhe.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgDetalhe.AppearanceGroup.Options.UseFont = True
        Me.tcgDetalhe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgDetalhe.AppearanceItemCaption.Options.UseFont = True
        Me.tcgDetalhe.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcgDetalhe.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tcgDetalhe.CustomizationFormText = "Eventos"
        Me.tcgDetalhe.Location = New System.Drawing.Point(0, 305)
        Me.tcgDetalhe.Name = "tcgDetalhe"
        Me.tcgDetalhe.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.tcgDetalhe.SelectedTabPage = Me.Aba_Produtos
        Me.tcgDetalhe.SelectedTabPageIndex = 0
        Me.tcgDetalhe.Size = New System.Drawing.Size(1008, 217)
        Me.tcgDetalhe.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Aba_Produtos, Me.Aba_Duplicata, Me.Aba_Eventos})
        Me.tcgDetalhe.Text = "Eventos"
        '
        'Aba_Produtos
        '
        Me.Aba_Produtos.CustomizationFormText = "Produtos"
        Me.Aba_Produtos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.Aba_Produtos.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Produtos.Name = "Aba_Produtos"
        Me.Aba_Produtos.Size = New System.Drawing.Size(1002, 189)
        Me.Aba_Produtos.Text = "Produtos"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlProduto
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1002, 189)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'Aba_Duplicata
        '
        Me.Aba_Duplicata.CustomizationFormText = "Duplicatas"
        Me.Aba_Duplicata.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.Aba_Duplicata.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Duplicata.Name = "Aba_Duplicata"
        Me.Aba_Duplicata.Size = New System.Drawing.Size(1002, 189)
        Me.Aba_Duplicata.Text = "Duplicatas"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdControlDuplicata
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1002, 189)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'Aba_Eventos
        '
        Me.Aba_Eventos.CustomizationFormText = "Eventos"
        Me.Aba_Eventos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.Aba_Eventos.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Eventos.Name = "Aba_Eventos"
        Me.Aba_Eventos.Size = New System.Drawing.Size(1002, 189)
        Me.Aba_Eventos.Text = "Eventos"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlEventos
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(1002, 189)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'frm_nfe_gestor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_nfe_gestor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestor NFe"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlNfe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNfe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDuplicata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDuplicata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcgDetalhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_Produtos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_Duplicata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_Eventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
