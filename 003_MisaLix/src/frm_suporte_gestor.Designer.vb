Partial Class frm_suporte_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_suporte_gestor))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGeraOs = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrupoTreinamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarFeedBack = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVerificaFeedBack = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRemoverLista = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoGeraOs = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImprimirPesquisa = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEnviarFeedBack = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoVerificaFeedBack = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoRemoverDaLista = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.pictureNivelAtendimento = New System.Windows.Forms.PictureBox()
        Me.grdControlFeedBack = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFeedBack = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOs = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOs = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnConsultaOs = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtQtdOs = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlGrupoTreinamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoTreinamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtOcorrencia = New DevExpress.XtraEditors.MemoEdit()
        Me.lblNomeTecnico = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoTecnico = New DevExpress.XtraEditors.TextEdit()
        Me.txtSolicitante = New DevExpress.XtraEditors.TextEdit()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.txtHoraPrevisao = New DevExpress.XtraEditors.TimeEdit()
        Me.dtpPrevisao = New DevExpress.XtraEditors.DateEdit()
        Me.cboTipoOs = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlOsPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOsPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtFeedBack = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.abaGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaAtendimentoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaOsPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaGeracaoOs = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtdOs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaFeedBack = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.pictureNivelAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFeedBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFeedBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGrupoTreinamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGrupoTreinamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoTecnico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPrevisao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPrevisao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPrevisao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOsPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOsPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFeedBack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaAtendimentoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaOsPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaGeracaoOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtdOs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaFeedBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnGeraOs, Me.btnGrupoTreinamento, Me.btnImprimirPesquisa, Me.btnVoltar, Me.btnEnviarFeedBack, Me.BarButtonItem1, Me.btnVerificaFeedBack, Me.btnRemoverLista})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 114)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'btnGeraOs
        '
        Me.btnGeraOs.Caption = "Gerar Os" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGeraOs.Id = 2
        Me.btnGeraOs.ImageOptions.Image = CType(resources.GetObject("btnGeraOs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGeraOs.ImageOptions.LargeImage = CType(resources.GetObject("btnGeraOs.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGeraOs.Name = "btnGeraOs"
        '
        'btnGrupoTreinamento
        '
        Me.btnGrupoTreinamento.Caption = "Grupo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Treinamento"
        Me.btnGrupoTreinamento.Id = 4
        Me.btnGrupoTreinamento.ImageOptions.Image = CType(resources.GetObject("btnGrupoTreinamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGrupoTreinamento.ImageOptions.LargeImage = CType(resources.GetObject("btnGrupoTreinamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGrupoTreinamento.Name = "btnGrupoTreinamento"
        '
        'btnImprimirPesquisa
        '
        Me.btnImprimirPesquisa.Caption = "Imprimir"
        Me.btnImprimirPesquisa.Id = 5
        Me.btnImprimirPesquisa.ImageOptions.Image = CType(resources.GetObject("btnImprimirPesquisa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimirPesquisa.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimirPesquisa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimirPesquisa.Name = "btnImprimirPesquisa"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnEnviarFeedBack
        '
        Me.btnEnviarFeedBack.Caption = "Enviar Email" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FeedBack"
        Me.btnEnviarFeedBack.Id = 7
        Me.btnEnviarFeedBack.ImageOptions.Image = CType(resources.GetObject("btnEnviarFeedBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnviarFeedBack.ImageOptions.LargeImage = CType(resources.GetObject("btnEnviarFeedBack.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEnviarFeedBack.Name = "btnEnviarFeedBack"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Enviar FeedBack"
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnVerificaFeedBack
        '
        Me.btnVerificaFeedBack.Caption = "Verificar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FeedBack"
        Me.btnVerificaFeedBack.Id = 9
        Me.btnVerificaFeedBack.ImageOptions.Image = CType(resources.GetObject("btnVerificaFeedBack.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVerificaFeedBack.ImageOptions.LargeImage = CType(resources.GetObject("btnVerificaFeedBack.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVerificaFeedBack.Name = "btnVerificaFeedBack"
        '
        'btnRemoverLista
        '
        Me.btnRemoverLista.Caption = "Remover" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Da Lista"
        Me.btnRemoverLista.Id = 10
        Me.btnRemoverLista.ImageOptions.Image = CType(resources.GetObject("btnRemoverLista.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemoverLista.ImageOptions.LargeImage = CType(resources.GetObject("btnRemoverLista.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRemoverLista.Name = "btnRemoverLista"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grupoGeraOs, Me.grupoImprimirPesquisa, Me.grupoEnviarFeedBack, Me.grupoVerificaFeedBack, Me.grupoRemoverDaLista, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'grupoGeraOs
        '
        Me.grupoGeraOs.AllowTextClipping = False
        Me.grupoGeraOs.ItemLinks.Add(Me.btnGeraOs)
        Me.grupoGeraOs.Name = "grupoGeraOs"
        Me.grupoGeraOs.ShowCaptionButton = False
        '
        'grupoImprimirPesquisa
        '
        Me.grupoImprimirPesquisa.AllowTextClipping = False
        Me.grupoImprimirPesquisa.ItemLinks.Add(Me.btnImprimirPesquisa)
        Me.grupoImprimirPesquisa.Name = "grupoImprimirPesquisa"
        Me.grupoImprimirPesquisa.ShowCaptionButton = False
        '
        'grupoEnviarFeedBack
        '
        Me.grupoEnviarFeedBack.AllowTextClipping = False
        Me.grupoEnviarFeedBack.ItemLinks.Add(Me.btnEnviarFeedBack)
        Me.grupoEnviarFeedBack.Name = "grupoEnviarFeedBack"
        Me.grupoEnviarFeedBack.ShowCaptionButton = False
        '
        'grupoVerificaFeedBack
        '
        Me.grupoVerificaFeedBack.AllowTextClipping = False
        Me.grupoVerificaFeedBack.ItemLinks.Add(Me.btnVerificaFeedBack)
        Me.grupoVerificaFeedBack.Name = "grupoVerificaFeedBack"
        Me.grupoVerificaFeedBack.ShowCaptionButton = False
        '
        'grupoRemoverDaLista
        '
        Me.grupoRemoverDaLista.AllowTextClipping = False
        Me.grupoRemoverDaLista.ItemLinks.Add(Me.btnRemoverLista)
        Me.grupoRemoverDaLista.Name = "grupoRemoverDaLista"
        Me.grupoRemoverDaLista.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.pictureNivelAtendimento)
        Me.LayoutControl1.Controls.Add(Me.grdControlFeedBack)
        Me.LayoutControl1.Controls.Add(Me.grdControlOs)
        Me.LayoutControl1.Controls.Add(Me.btnConsultaOs)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicial)
        Me.LayoutControl1.Controls.Add(Me.cboOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.txtQtdOs)
        Me.LayoutControl1.Controls.Add(Me.grdControlGrupoTreinamento)
        Me.LayoutControl1.Controls.Add(Me.txtOcorrencia)
        Me.LayoutControl1.Controls.Add(Me.lblNomeTecnico)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoTecnico)
        Me.LayoutControl1.Controls.Add(Me.txtSolicitante)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCliente)
        Me.LayoutControl1.Controls.Add(Me.txtHoraPrevisao)
        Me.LayoutControl1.Controls.Add(Me.dtpPrevisao)
        Me.LayoutControl1.Controls.Add(Me.cboTipoOs)
        Me.LayoutControl1.Controls.Add(Me.grdControlOsPendente)
        Me.LayoutControl1.Controls.Add(Me.grdControlPendente)
        Me.LayoutControl1.Controls.Add(Me.txtFeedBack)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(812, 438, 250, 350))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 523)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'pictureNivelAtendimento
        '
        Me.pictureNivelAtendimento.Location = New System.Drawing.Point(759, 405)
        Me.pictureNivelAtendimento.Name = "pictureNivelAtendimento"
        Me.pictureNivelAtendimento.Size = New System.Drawing.Size(240, 109)
        Me.pictureNivelAtendimento.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureNivelAtendimento.TabIndex = 26
        Me.pictureNivelAtendimento.TabStop = False
        '
        'grdControlFeedBack
        '
        Me.grdControlFeedBack.Location = New System.Drawing.Point(9, 47)
        Me.grdControlFeedBack.MainView = Me.grdViewFeedBack
        Me.grdControlFeedBack.MenuManager = Me.RibbonControl1
        Me.grdControlFeedBack.Name = "grdControlFeedBack"
        Me.grdControlFeedBack.Size = New System.Drawing.Size(990, 467)
        Me.grdControlFeedBack.TabIndex = 24
        Me.grdControlFeedBack.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFeedBack})
        '
        'grdViewFeedBack
        '
        Me.grdViewFeedBack.GridControl = Me.grdControlFeedBack
        Me.grdViewFeedBack.Name = "grdViewFeedBack"
        '
        'grdControlOs
        '
        Me.grdControlOs.Location = New System.Drawing.Point(9, 87)
        Me.grdControlOs.MainView = Me.grdViewOs
        Me.grdControlOs.MenuManager = Me.RibbonControl1
        Me.grdControlOs.Name = "grdControlOs"
        Me.grdControlOs.Size = New System.Drawing.Size(990, 298)
        Me.grdControlOs.TabIndex = 23
        Me.grdControlOs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOs})
        '
        'grdViewOs
        '
        Me.grdViewOs.GridControl = Me.grdControlOs
        Me.grdViewOs.Name = "grdViewOs"
        '
        'btnConsultaOs
        '
        Me.btnConsultaOs.ImageOptions.Image = CType(resources.GetObject("btnConsultaOs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsultaOs.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaOs.Location = New System.Drawing.Point(959, 31)
        Me.btnConsultaOs.Name = "btnConsultaOs"
        Me.btnConsultaOs.Size = New System.Drawing.Size(40, 36)
        Me.btnConsultaOs.TabIndex = 22
        Me.btnConsultaOs.Text = "SimpleButton1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(351, 47)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(604, 20)
        Me.txtCriterio.TabIndex = 21
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2017, 9, 27, 15, 41, 5, 587)
        Me.dtpFinal.Location = New System.Drawing.Point(247, 47)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(100, 20)
        Me.dtpFinal.TabIndex = 20
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2017, 9, 27, 15, 41, 5, 587)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(143, 47)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicial.TabIndex = 19
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(9, 47)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(130, 20)
        Me.cboOpcaoProcura.TabIndex = 18
        '
        'txtQtdOs
        '
        Me.txtQtdOs.EnterMoveNextControl = True
        Me.txtQtdOs.Location = New System.Drawing.Point(133, 47)
        Me.txtQtdOs.MenuManager = Me.RibbonControl1
        Me.txtQtdOs.Name = "txtQtdOs"
        Me.txtQtdOs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdOs.Properties.Appearance.Options.UseFont = True
        Me.txtQtdOs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdOs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdOs.Properties.MaxLength = 2
        Me.txtQtdOs.Size = New System.Drawing.Size(60, 20)
        Me.txtQtdOs.TabIndex = 7
        '
        'grdControlGrupoTreinamento
        '
        Me.grdControlGrupoTreinamento.Location = New System.Drawing.Point(9, 247)
        Me.grdControlGrupoTreinamento.MainView = Me.grdViewGrupoTreinamento
        Me.grdControlGrupoTreinamento.MenuManager = Me.RibbonControl1
        Me.grdControlGrupoTreinamento.Name = "grdControlGrupoTreinamento"
        Me.grdControlGrupoTreinamento.Size = New System.Drawing.Size(990, 267)
        Me.grdControlGrupoTreinamento.TabIndex = 17
        Me.grdControlGrupoTreinamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoTreinamento})
        '
        'grdViewGrupoTreinamento
        '
        Me.grdViewGrupoTreinamento.GridControl = Me.grdControlGrupoTreinamento
        Me.grdViewGrupoTreinamento.Name = "grdViewGrupoTreinamento"
        '
        'txtOcorrencia
        '
        Me.txtOcorrencia.Location = New System.Drawing.Point(9, 127)
        Me.txtOcorrencia.MenuManager = Me.RibbonControl1
        Me.txtOcorrencia.Name = "txtOcorrencia"
        Me.txtOcorrencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOcorrencia.Properties.Appearance.Options.UseFont = True
        Me.txtOcorrencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOcorrencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOcorrencia.Size = New System.Drawing.Size(990, 100)
        Me.txtOcorrencia.TabIndex = 16
        '
        'lblNomeTecnico
        '
        Me.lblNomeTecnico.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTecnico.Appearance.Options.UseFont = True
        Me.lblNomeTecnico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNomeTecnico.Location = New System.Drawing.Point(534, 47)
        Me.lblNomeTecnico.Name = "lblNomeTecnico"
        Me.lblNomeTecnico.Size = New System.Drawing.Size(465, 20)
        Me.lblNomeTecnico.TabIndex = 11
        '
        'txtCodigoTecnico
        '
        Me.txtCodigoTecnico.Location = New System.Drawing.Point(405, 47)
        Me.txtCodigoTecnico.MenuManager = Me.RibbonControl1
        Me.txtCodigoTecnico.Name = "txtCodigoTecnico"
        Me.txtCodigoTecnico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoTecnico.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoTecnico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoTecnico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoTecnico.Size = New System.Drawing.Size(125, 20)
        Me.txtCodigoTecnico.TabIndex = 10
        '
        'txtSolicitante
        '
        Me.txtSolicitante.EnterMoveNextControl = True
        Me.txtSolicitante.Location = New System.Drawing.Point(819, 87)
        Me.txtSolicitante.MenuManager = Me.RibbonControl1
        Me.txtSolicitante.Name = "txtSolicitante"
        Me.txtSolicitante.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolicitante.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitante.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSolicitante.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSolicitante.Size = New System.Drawing.Size(180, 20)
        Me.txtSolicitante.TabIndex = 15
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.Appearance.Options.UseFont = True
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(458, 87)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(357, 20)
        Me.lblRazao.TabIndex = 14
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(153, 87)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(301, 20)
        Me.lblFantasia.TabIndex = 13
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.Location = New System.Drawing.Point(9, 87)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(140, 20)
        Me.txtCodigoCliente.TabIndex = 12
        '
        'txtHoraPrevisao
        '
        Me.txtHoraPrevisao.EditValue = New Date(2017, 9, 21, 0, 0, 0, 0)
        Me.txtHoraPrevisao.EnterMoveNextControl = True
        Me.txtHoraPrevisao.Location = New System.Drawing.Point(321, 47)
        Me.txtHoraPrevisao.MenuManager = Me.RibbonControl1
        Me.txtHoraPrevisao.Name = "txtHoraPrevisao"
        Me.txtHoraPrevisao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPrevisao.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPrevisao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraPrevisao.Size = New System.Drawing.Size(80, 20)
        Me.txtHoraPrevisao.TabIndex = 9
        '
        'dtpPrevisao
        '
        Me.dtpPrevisao.EditValue = New Date(2017, 9, 21, 19, 9, 30, 176)
        Me.dtpPrevisao.EnterMoveNextControl = True
        Me.dtpPrevisao.Location = New System.Drawing.Point(197, 47)
        Me.dtpPrevisao.MenuManager = Me.RibbonControl1
        Me.dtpPrevisao.Name = "dtpPrevisao"
        Me.dtpPrevisao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPrevisao.Properties.Appearance.Options.UseFont = True
        Me.dtpPrevisao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpPrevisao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpPrevisao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPrevisao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPrevisao.Size = New System.Drawing.Size(120, 20)
        Me.dtpPrevisao.TabIndex = 8
        '
        'cboTipoOs
        '
        Me.cboTipoOs.EnterMoveNextControl = True
        Me.cboTipoOs.Location = New System.Drawing.Point(9, 47)
        Me.cboTipoOs.MenuManager = Me.RibbonControl1
        Me.cboTipoOs.Name = "cboTipoOs"
        Me.cboTipoOs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoOs.Properties.Appearance.Options.UseFont = True
        Me.cboTipoOs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoOs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoOs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoOs.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoOs.Size = New System.Drawing.Size(120, 20)
        Me.cboTipoOs.TabIndex = 6
        '
        'grdControlOsPendente
        '
        Me.grdControlOsPendente.Location = New System.Drawing.Point(9, 31)
        Me.grdControlOsPendente.MainView = Me.grdViewOsPendente
        Me.grdControlOsPendente.MenuManager = Me.RibbonControl1
        Me.grdControlOsPendente.Name = "grdControlOsPendente"
        Me.grdControlOsPendente.Size = New System.Drawing.Size(990, 483)
        Me.grdControlOsPendente.TabIndex = 5
        Me.grdControlOsPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOsPendente})
        '
        'grdViewOsPendente
        '
        Me.grdViewOsPendente.GridControl = Me.grdControlOsPendente
        Me.grdViewOsPendente.Name = "grdViewOsPendente"
        '
        'grdControlPendente
        '
        Me.grdControlPendente.Location = New System.Drawing.Point(9, 31)
        Me.grdControlPendente.MainView = Me.grdViewPendente
        Me.grdControlPendente.MenuManager = Me.RibbonControl1
        Me.grdControlPendente.Name = "grdControlPendente"
        Me.grdControlPendente.Size = New System.Drawing.Size(990, 483)
        Me.grdControlPendente.TabIndex = 4
        Me.grdControlPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPendente})
        '
        'grdViewPendente
        '
        Me.grdViewPendente.GridControl = Me.grdControlPendente
        Me.grdViewPendente.Name = "grdViewPendente"
        '
        'txtFeedBack
        '
        Me.txtFeedBack.Location = New System.Drawing.Point(9, 405)
        Me.txtFeedBack.MenuManager = Me.RibbonControl1
        Me.txtFeedBack.Name = "txtFeedBack"
        Me.txtFeedBack.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFeedBack.Properties.Appearance.Options.UseBackColor = True
        Me.txtFeedBack.Properties.ReadOnly = True
        Me.txtFeedBack.Size = New System.Drawing.Size(746, 109)
        Me.txtFeedBack.TabIndex = 25
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaGeral})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 523)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'abaGeral
        '
        Me.abaGeral.CustomizationFormText = "TabbedControlGroup1"
        Me.abaGeral.Location = New System.Drawing.Point(0, 0)
        Me.abaGeral.Name = "abaGeral"
        Me.abaGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.abaGeral.SelectedTabPage = Me.abaAtendimentoPendente
        Me.abaGeral.SelectedTabPageIndex = 0
        Me.abaGeral.Size = New System.Drawing.Size(1004, 519)
        Me.abaGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaAtendimentoPendente, Me.abaOsPendente, Me.abaGeracaoOs, Me.abaFeedBack, Me.abaHistorico})
        '
        'abaAtendimentoPendente
        '
        Me.abaAtendimentoPendente.CustomizationFormText = "Atendimento Pendente"
        Me.abaAtendimentoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.abaAtendimentoPendente.Location = New System.Drawing.Point(0, 0)
        Me.abaAtendimentoPendente.Name = "abaAtendimentoPendente"
        Me.abaAtendimentoPendente.Size = New System.Drawing.Size(994, 487)
        Me.abaAtendimentoPendente.Text = "Atendimento Pendente"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlPendente
        Me.LayoutControlItem1.CustomizationFormText = "Atendimento Pendente"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem1.Text = "Atendimento Pendente"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'abaOsPendente
        '
        Me.abaOsPendente.CustomizationFormText = "Os Pendente"
        Me.abaOsPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.abaOsPendente.Location = New System.Drawing.Point(0, 0)
        Me.abaOsPendente.Name = "abaOsPendente"
        Me.abaOsPendente.Size = New System.Drawing.Size(994, 487)
        Me.abaOsPendente.Text = "Os Pendente"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlOsPendente
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'abaGeracaoOs
        '
        Me.abaGeracaoOs.CustomizationFormText = "Geração de Os"
        Me.abaGeracaoOs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.lciQtdOs})
        Me.abaGeracaoOs.Location = New System.Drawing.Point(0, 0)
        Me.abaGeracaoOs.Name = "abaGeracaoOs"
        Me.abaGeracaoOs.Size = New System.Drawing.Size(994, 487)
        Me.abaGeracaoOs.Text = "Geração de Os"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cboTipoOs
        Me.LayoutControlItem3.CustomizationFormText = "Tipo de Os"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Tipo de Os"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dtpPrevisao
        Me.LayoutControlItem4.CustomizationFormText = "Data Atendimento"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Atendimento"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtHoraPrevisao
        Me.LayoutControlItem5.CustomizationFormText = "Hora"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(312, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Hora"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtCodigoTecnico
        Me.LayoutControlItem10.CustomizationFormText = "Código Técnico(F2)"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(396, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Código Técnico(F2)"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblNomeTecnico
        Me.LayoutControlItem11.CustomizationFormText = "Nome Técnico"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(525, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(126, 33)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(469, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Nome Técnico"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtCodigoCliente
        Me.LayoutControlItem6.CustomizationFormText = "Código Cliente(F2)"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Código Cliente(F2)"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblFantasia
        Me.LayoutControlItem7.CustomizationFormText = "Nome Fantasia"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(144, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(305, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Nome Fantasia"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblRazao
        Me.LayoutControlItem8.CustomizationFormText = "Razão Social"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(449, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(361, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Razão Social"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtOcorrencia
        Me.LayoutControlItem12.CustomizationFormText = "Ocorrência"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(111, 120)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(994, 120)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Ocorrência"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtSolicitante
        Me.LayoutControlItem9.CustomizationFormText = "Solicitante"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(810, 40)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Solicitante"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.grdControlGrupoTreinamento
        Me.LayoutControlItem13.CustomizationFormText = "Módulos"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(994, 287)
        Me.LayoutControlItem13.Text = "Grupo Treinamento"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciQtdOs
        '
        Me.lciQtdOs.Control = Me.txtQtdOs
        Me.lciQtdOs.CustomizationFormText = "Qtd.Os"
        Me.lciQtdOs.Location = New System.Drawing.Point(124, 0)
        Me.lciQtdOs.MaxSize = New System.Drawing.Size(64, 40)
        Me.lciQtdOs.MinSize = New System.Drawing.Size(64, 40)
        Me.lciQtdOs.Name = "lciQtdOs"
        Me.lciQtdOs.Size = New System.Drawing.Size(64, 40)
        Me.lciQtdOs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtdOs.Text = "Qtd.Os"
        Me.lciQtdOs.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQtdOs.TextSize = New System.Drawing.Size(127, 13)
        '
        'abaFeedBack
        '
        Me.abaFeedBack.CustomizationFormText = "Os Pendente Email"
        Me.abaFeedBack.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.abaFeedBack.Location = New System.Drawing.Point(0, 0)
        Me.abaFeedBack.Name = "abaFeedBack"
        Me.abaFeedBack.Size = New System.Drawing.Size(994, 487)
        Me.abaFeedBack.Text = "FeedBack"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdControlFeedBack
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem15.Text = "Listagem de FeedBack"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(127, 13)
        '
        'abaHistorico
        '
        Me.abaHistorico.CustomizationFormText = "Hisitórico"
        Me.abaHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.lciDataInicial, Me.lciDataFinal, Me.lciCriterioProcura, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem16, Me.LayoutControlItem17})
        Me.abaHistorico.Location = New System.Drawing.Point(0, 0)
        Me.abaHistorico.Name = "abaHistorico"
        Me.abaHistorico.Size = New System.Drawing.Size(994, 487)
        Me.abaHistorico.Text = "Histórico"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem14.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Opção de Procura"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(134, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(238, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(127, 13)
        '
        'lciCriterioProcura
        '
        Me.lciCriterioProcura.Control = Me.txtCriterio
        Me.lciCriterioProcura.CustomizationFormText = "Critério"
        Me.lciCriterioProcura.Location = New System.Drawing.Point(342, 0)
        Me.lciCriterioProcura.MinSize = New System.Drawing.Size(114, 40)
        Me.lciCriterioProcura.Name = "lciCriterioProcura"
        Me.lciCriterioProcura.Size = New System.Drawing.Size(608, 40)
        Me.lciCriterioProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioProcura.Text = "Critério"
        Me.lciCriterioProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioProcura.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnConsultaOs
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(950, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.grdControlOs
        Me.LayoutControlItem19.CustomizationFormText = "Resultado"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(994, 318)
        Me.LayoutControlItem19.Text = "Resultado"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtFeedBack
        Me.LayoutControlItem16.CustomizationFormText = "Feed Back"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 358)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(50, 25)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(750, 129)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Feed Back"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.pictureNivelAtendimento
        Me.LayoutControlItem17.CustomizationFormText = "Nivel Atendimento"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(750, 358)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(244, 129)
        Me.LayoutControlItem17.Text = "Nivel de Atendimento"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(127, 13)
        '
        'frm_suporte_gestor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_suporte_gestor"
        Me.Text = "Gestor de Suporte"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.pictureNivelAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFeedBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFeedBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGrupoTreinamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGrupoTreinamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoTecnico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraPrevisao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPrevisao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPrevisao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOsPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOsPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFeedBack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaAtendimentoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaOsPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaGeracaoOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtdOs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaFeedBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterioProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
