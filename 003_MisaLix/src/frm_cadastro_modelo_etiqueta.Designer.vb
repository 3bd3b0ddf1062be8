Partial Class frm_cadastro_modelo_etiqueta
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_modelo_etiqueta))
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.grdControlEtiquetas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEtiquetas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Tab_ModelosEtiquetas = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Modelos = New DevExpress.XtraTab.XtraTabPage()
        Me.grpCamposEtiquetas = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtColunas = New DevExpress.XtraEditors.TextEdit()
        Me.lblColunas = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaEspacoVertical = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblLinhas = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLinhas = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroEtiquetas = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroEtiquetas = New DevExpress.XtraEditors.LabelControl()
        Me.chkTextoVertical = New DevExpress.XtraEditors.CheckEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnIncluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrava = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExclui = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVolta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblPaginaDireita = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaginaDireita = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaginaRodape = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaginaRodape = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaginaEsquerda = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaginaEsquerda = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaginaTop = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaginaTop = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaginaLargura = New DevExpress.XtraEditors.LabelControl()
        Me.txtPaginaLargura = New DevExpress.XtraEditors.TextEdit()
        Me.txtPaginaAltura = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaginaAltura = New DevExpress.XtraEditors.LabelControl()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMargemTopoConteudo = New DevExpress.XtraEditors.TextEdit()
        Me.lblMargemEsquerdaConteudo = New DevExpress.XtraEditors.LabelControl()
        Me.txtMargemEsquerdaConteudo = New DevExpress.XtraEditors.TextEdit()
        Me.lblConteudoLargura = New DevExpress.XtraEditors.LabelControl()
        Me.txtConteudoLargura = New DevExpress.XtraEditors.TextEdit()
        Me.lblConteudoAltura = New DevExpress.XtraEditors.LabelControl()
        Me.txtConteudoAltura = New DevExpress.XtraEditors.TextEdit()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lblEtiquetaEspaco = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaEspaco = New DevExpress.XtraEditors.TextEdit()
        Me.lblEtiquetaEsquerda = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaEsquerda = New DevExpress.XtraEditors.TextEdit()
        Me.lblEtiquetaTop = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaTop = New DevExpress.XtraEditors.TextEdit()
        Me.lblEtiquetaLargura = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaLargura = New DevExpress.XtraEditors.TextEdit()
        Me.lblEtiquetaAltura = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetaAltura = New DevExpress.XtraEditors.TextEdit()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnVoltardoExlcuido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirExemplo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.lcEtiquetas = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgEtiquetas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaEtiquetas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabEtiquetas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.grdControlEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_ModelosEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_ModelosEtiquetas.SuspendLayout()
        Me.Aba_Modelos.SuspendLayout()
        CType(Me.grpCamposEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCamposEtiquetas.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtColunas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetaEspacoVertical.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLinhas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroEtiquetas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTextoVertical.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPaginaDireita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaginaRodape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaginaEsquerda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaginaTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaginaLargura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaginaAltura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtMargemTopoConteudo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMargemEsquerdaConteudo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConteudoLargura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConteudoAltura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtEtiquetaEspaco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetaEsquerda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetaTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetaLargura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetaAltura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcEtiquetas.SuspendLayout()
        CType(Me.lcgEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabEtiquetas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "|"
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Todos os medidas usam Milímetro(mm) como padrão."
        Me.BarStaticItem2.Id = 8
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'grdControlEtiquetas
        '
        Me.grdControlEtiquetas.Location = New System.Drawing.Point(2, 396)
        Me.grdControlEtiquetas.MainView = Me.grdViewEtiquetas
        Me.grdControlEtiquetas.Name = "grdControlEtiquetas"
        Me.grdControlEtiquetas.Size = New System.Drawing.Size(1004, 144)
        Me.grdControlEtiquetas.TabIndex = 25
        Me.grdControlEtiquetas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEtiquetas})
        '
        'grdViewEtiquetas
        '
        Me.grdViewEtiquetas.GridControl = Me.grdControlEtiquetas
        Me.grdViewEtiquetas.Name = "grdViewEtiquetas"
        '
        'Tab_ModelosEtiquetas
        '
        Me.Tab_ModelosEtiquetas.Location = New System.Drawing.Point(2, 2)
        Me.Tab_ModelosEtiquetas.Name = "Tab_ModelosEtiquetas"
        Me.Tab_ModelosEtiquetas.SelectedTabPage = Me.Aba_Modelos
        Me.Tab_ModelosEtiquetas.Size = New System.Drawing.Size(1004, 390)
        Me.Tab_ModelosEtiquetas.TabIndex = 8
        Me.Tab_ModelosEtiquetas.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Modelos, Me.Aba_Historico})
        '
        'Aba_Modelos
        '
        Me.Aba_Modelos.Controls.Add(Me.grpCamposEtiquetas)
        Me.Aba_Modelos.Name = "Aba_Modelos"
        Me.Aba_Modelos.Size = New System.Drawing.Size(998, 362)
        Me.Aba_Modelos.Text = "Modelos"
        '
        'grpCamposEtiquetas
        '
        Me.grpCamposEtiquetas.Controls.Add(Me.LayoutControl1)
        Me.grpCamposEtiquetas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCamposEtiquetas.Location = New System.Drawing.Point(0, 0)
        Me.grpCamposEtiquetas.Name = "grpCamposEtiquetas"
        Me.grpCamposEtiquetas.Size = New System.Drawing.Size(998, 362)
        Me.grpCamposEtiquetas.TabIndex = 0
        Me.grpCamposEtiquetas.Text = "Etiquetas"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.GroupControl4)
        Me.LayoutControl1.Controls.Add(Me.GroupControl1)
        Me.LayoutControl1.Controls.Add(Me.GroupControl3)
        Me.LayoutControl1.Controls.Add(Me.GroupControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(606, 169, 250, 335)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(994, 339)
        Me.LayoutControl1.TabIndex = 20
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.txtColunas)
        Me.GroupControl4.Controls.Add(Me.lblColunas)
        Me.GroupControl4.Controls.Add(Me.txtEtiquetaEspacoVertical)
        Me.GroupControl4.Controls.Add(Me.LabelControl2)
        Me.GroupControl4.Controls.Add(Me.lblLinhas)
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl4.Controls.Add(Me.txtLinhas)
        Me.GroupControl4.Controls.Add(Me.txtNumeroEtiquetas)
        Me.GroupControl4.Controls.Add(Me.lblNumeroEtiquetas)
        Me.GroupControl4.Controls.Add(Me.chkTextoVertical)
        Me.GroupControl4.Controls.Add(Me.txtTitulo)
        Me.GroupControl4.Controls.Add(Me.txtCodigo)
        Me.GroupControl4.Controls.Add(Me.lblTitulo)
        Me.GroupControl4.Location = New System.Drawing.Point(682, 236)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(310, 100)
        Me.GroupControl4.TabIndex = 19
        Me.GroupControl4.Text = "Resumo"
        '
        'txtColunas
        '
        Me.txtColunas.EnterMoveNextControl = True
        Me.txtColunas.Location = New System.Drawing.Point(5, 71)
        Me.txtColunas.Name = "txtColunas"
        Me.txtColunas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtColunas.Properties.Appearance.Options.UseBackColor = True
        Me.txtColunas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtColunas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtColunas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtColunas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtColunas.Size = New System.Drawing.Size(47, 20)
        Me.txtColunas.TabIndex = 22
        '
        'lblColunas
        '
        Me.lblColunas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColunas.Location = New System.Drawing.Point(5, 52)
        Me.lblColunas.Name = "lblColunas"
        Me.lblColunas.Size = New System.Drawing.Size(44, 13)
        Me.lblColunas.TabIndex = 85
        Me.lblColunas.Text = "Colunas"
        '
        'txtEtiquetaEspacoVertical
        '
        Me.txtEtiquetaEspacoVertical.EnterMoveNextControl = True
        Me.txtEtiquetaEspacoVertical.Location = New System.Drawing.Point(116, 3)
        Me.txtEtiquetaEspacoVertical.Name = "txtEtiquetaEspacoVertical"
        Me.txtEtiquetaEspacoVertical.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaEspacoVertical.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaEspacoVertical.Size = New System.Drawing.Size(100, 20)
        Me.txtEtiquetaEspacoVertical.TabIndex = 14
        Me.txtEtiquetaEspacoVertical.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(2, 105)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 78)
        Me.LabelControl2.TabIndex = 122
        Me.LabelControl2.Text = "Espaço entre as Etiquetas Horizontal"
        Me.LabelControl2.Visible = False
        '
        'lblLinhas
        '
        Me.lblLinhas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinhas.Location = New System.Drawing.Point(59, 52)
        Me.lblLinhas.Name = "lblLinhas"
        Me.lblLinhas.Size = New System.Drawing.Size(36, 13)
        Me.lblLinhas.TabIndex = 87
        Me.lblLinhas.Text = "Linhas"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(18, 124)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 25)
        Me.LabelControl1.TabIndex = 90
        Me.LabelControl1.Text = "Todos os medidas usam Milímetro(mm) como padrão."
        Me.LabelControl1.Visible = False
        '
        'txtLinhas
        '
        Me.txtLinhas.Location = New System.Drawing.Point(58, 71)
        Me.txtLinhas.Name = "txtLinhas"
        Me.txtLinhas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLinhas.Properties.Appearance.Options.UseBackColor = True
        Me.txtLinhas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLinhas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLinhas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLinhas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLinhas.Size = New System.Drawing.Size(37, 20)
        Me.txtLinhas.TabIndex = 23
        '
        'txtNumeroEtiquetas
        '
        Me.txtNumeroEtiquetas.EnterMoveNextControl = True
        Me.txtNumeroEtiquetas.Location = New System.Drawing.Point(101, 71)
        Me.txtNumeroEtiquetas.Name = "txtNumeroEtiquetas"
        Me.txtNumeroEtiquetas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNumeroEtiquetas.Properties.Appearance.Options.UseBackColor = True
        Me.txtNumeroEtiquetas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroEtiquetas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumeroEtiquetas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroEtiquetas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroEtiquetas.Properties.ReadOnly = True
        Me.txtNumeroEtiquetas.Size = New System.Drawing.Size(89, 20)
        Me.txtNumeroEtiquetas.TabIndex = 24
        Me.txtNumeroEtiquetas.TabStop = False
        '
        'lblNumeroEtiquetas
        '
        Me.lblNumeroEtiquetas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroEtiquetas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNumeroEtiquetas.Location = New System.Drawing.Point(101, 52)
        Me.lblNumeroEtiquetas.Name = "lblNumeroEtiquetas"
        Me.lblNumeroEtiquetas.Size = New System.Drawing.Size(150, 13)
        Me.lblNumeroEtiquetas.TabIndex = 89
        Me.lblNumeroEtiquetas.Text = "Número Total de Etiquetas"
        '
        'chkTextoVertical
        '
        Me.chkTextoVertical.EnterMoveNextControl = True
        Me.chkTextoVertical.Location = New System.Drawing.Point(204, 23)
        Me.chkTextoVertical.MenuManager = Me.RibbonControl1
        Me.chkTextoVertical.Name = "chkTextoVertical"
        Me.chkTextoVertical.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextoVertical.Properties.Appearance.Options.UseFont = True
        Me.chkTextoVertical.Properties.Caption = "Texto Vertical"
        Me.chkTextoVertical.Size = New System.Drawing.Size(102, 19)
        Me.chkTextoVertical.TabIndex = 21
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnIncluir, Me.btnGrava, Me.btnExclui, Me.btnImprimir, Me.btnVoltarExcluido, Me.btnVolta, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnIncluir
        '
        Me.btnIncluir.Caption = "Novo(F3)"
        Me.btnIncluir.Glyph = CType(resources.GetObject("btnIncluir.Glyph"), System.Drawing.Image)
        Me.btnIncluir.Id = 1
        Me.btnIncluir.LargeGlyph = CType(resources.GetObject("btnIncluir.LargeGlyph"), System.Drawing.Image)
        Me.btnIncluir.Name = "btnIncluir"
        '
        'btnGrava
        '
        Me.btnGrava.Caption = "Gravar(F5)"
        Me.btnGrava.Glyph = CType(resources.GetObject("btnGrava.Glyph"), System.Drawing.Image)
        Me.btnGrava.Id = 2
        Me.btnGrava.LargeGlyph = CType(resources.GetObject("btnGrava.LargeGlyph"), System.Drawing.Image)
        Me.btnGrava.Name = "btnGrava"
        '
        'btnExclui
        '
        Me.btnExclui.Caption = "Excluir(F8)"
        Me.btnExclui.Glyph = CType(resources.GetObject("btnExclui.Glyph"), System.Drawing.Image)
        Me.btnExclui.Id = 3
        Me.btnExclui.LargeGlyph = CType(resources.GetObject("btnExclui.LargeGlyph"), System.Drawing.Image)
        Me.btnExclui.Name = "btnExclui"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Exemplo Etiqueta"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Exclusão"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 5
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'btnVolta
        '
        Me.btnVolta.Caption = "Voltar(ESC)"
        Me.btnVolta.Glyph = CType(resources.GetObject("btnVolta.Glyph"), System.Drawing.Image)
        Me.btnVolta.Id = 6
        Me.btnVolta.LargeGlyph = CType(resources.GetObject("btnVolta.LargeGlyph"), System.Drawing.Image)
        Me.btnVolta.Name = "btnVolta"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gw"
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "|"
        Me.BarButtonItem2.Id = 8
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Todos os medidas usam Milímetro(mm) como padrão."
        Me.BarButtonItem3.Id = 9
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup12})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Operações"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnIncluir)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnGrava)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnExclui)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnVoltarExcluido)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        Me.RibbonPageGroup11.Visible = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnVolta)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'txtTitulo
        '
        Me.txtTitulo.EnterMoveNextControl = True
        Me.txtTitulo.Location = New System.Drawing.Point(42, 24)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTitulo.Size = New System.Drawing.Size(159, 20)
        Me.txtTitulo.TabIndex = 20
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(2, 3)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Location = New System.Drawing.Point(5, 27)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(32, 13)
        Me.lblTitulo.TabIndex = 70
        Me.lblTitulo.Text = "Titulo"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.lblPaginaDireita)
        Me.GroupControl1.Controls.Add(Me.txtPaginaDireita)
        Me.GroupControl1.Controls.Add(Me.lblPaginaRodape)
        Me.GroupControl1.Controls.Add(Me.txtPaginaRodape)
        Me.GroupControl1.Controls.Add(Me.lblPaginaEsquerda)
        Me.GroupControl1.Controls.Add(Me.txtPaginaEsquerda)
        Me.GroupControl1.Controls.Add(Me.lblPaginaTop)
        Me.GroupControl1.Controls.Add(Me.txtPaginaTop)
        Me.GroupControl1.Controls.Add(Me.lblPaginaLargura)
        Me.GroupControl1.Controls.Add(Me.txtPaginaLargura)
        Me.GroupControl1.Controls.Add(Me.txtPaginaAltura)
        Me.GroupControl1.Controls.Add(Me.lblPaginaAltura)
        Me.GroupControl1.Controls.Add(Me.ShapeContainer2)
        Me.GroupControl1.Controls.Add(Me.PictureEdit1)
        Me.GroupControl1.Location = New System.Drawing.Point(29, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(335, 335)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Configuração Folha"
        '
        'lblPaginaDireita
        '
        Me.lblPaginaDireita.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaDireita.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPaginaDireita.Location = New System.Drawing.Point(78, 315)
        Me.lblPaginaDireita.Name = "lblPaginaDireita"
        Me.lblPaginaDireita.Size = New System.Drawing.Size(152, 13)
        Me.lblPaginaDireita.TabIndex = 116
        Me.lblPaginaDireita.Text = "Margem Direita da Página"
        '
        'txtPaginaDireita
        '
        Me.txtPaginaDireita.EditValue = ""
        Me.txtPaginaDireita.EnterMoveNextControl = True
        Me.txtPaginaDireita.Location = New System.Drawing.Point(232, 310)
        Me.txtPaginaDireita.Name = "txtPaginaDireita"
        Me.txtPaginaDireita.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaDireita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaDireita.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaDireita.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaDireita.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaDireita.TabIndex = 7
        '
        'lblPaginaRodape
        '
        Me.lblPaginaRodape.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPaginaRodape.Location = New System.Drawing.Point(15, 241)
        Me.lblPaginaRodape.Name = "lblPaginaRodape"
        Me.lblPaginaRodape.Size = New System.Drawing.Size(100, 39)
        Me.lblPaginaRodape.TabIndex = 114
        Me.lblPaginaRodape.Text = "Espaçamento do Rodapé da Página"
        '
        'txtPaginaRodape
        '
        Me.txtPaginaRodape.EnterMoveNextControl = True
        Me.txtPaginaRodape.Location = New System.Drawing.Point(15, 282)
        Me.txtPaginaRodape.Name = "txtPaginaRodape"
        Me.txtPaginaRodape.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaRodape.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaRodape.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaRodape.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaRodape.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaRodape.TabIndex = 6
        '
        'lblPaginaEsquerda
        '
        Me.lblPaginaEsquerda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaEsquerda.AutoEllipsis = True
        Me.lblPaginaEsquerda.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPaginaEsquerda.Location = New System.Drawing.Point(16, 133)
        Me.lblPaginaEsquerda.Name = "lblPaginaEsquerda"
        Me.lblPaginaEsquerda.Size = New System.Drawing.Size(100, 39)
        Me.lblPaginaEsquerda.TabIndex = 115
        Me.lblPaginaEsquerda.Text = "Margem Esquerda da Página"
        '
        'txtPaginaEsquerda
        '
        Me.txtPaginaEsquerda.EnterMoveNextControl = True
        Me.txtPaginaEsquerda.Location = New System.Drawing.Point(15, 178)
        Me.txtPaginaEsquerda.Name = "txtPaginaEsquerda"
        Me.txtPaginaEsquerda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaEsquerda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaEsquerda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaEsquerda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaEsquerda.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaEsquerda.TabIndex = 5
        '
        'lblPaginaTop
        '
        Me.lblPaginaTop.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaTop.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPaginaTop.Location = New System.Drawing.Point(16, 33)
        Me.lblPaginaTop.Name = "lblPaginaTop"
        Me.lblPaginaTop.Size = New System.Drawing.Size(100, 26)
        Me.lblPaginaTop.TabIndex = 117
        Me.lblPaginaTop.Text = "Espaçamento do Topo da Página"
        '
        'txtPaginaTop
        '
        Me.txtPaginaTop.EnterMoveNextControl = True
        Me.txtPaginaTop.Location = New System.Drawing.Point(15, 64)
        Me.txtPaginaTop.Name = "txtPaginaTop"
        Me.txtPaginaTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaTop.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaTop.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaTop.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaTop.TabIndex = 3
        '
        'lblPaginaLargura
        '
        Me.lblPaginaLargura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaLargura.Location = New System.Drawing.Point(167, 25)
        Me.lblPaginaLargura.Name = "lblPaginaLargura"
        Me.lblPaginaLargura.Size = New System.Drawing.Size(102, 13)
        Me.lblPaginaLargura.TabIndex = 113
        Me.lblPaginaLargura.Text = "Largura da Página"
        '
        'txtPaginaLargura
        '
        Me.txtPaginaLargura.EnterMoveNextControl = True
        Me.txtPaginaLargura.Location = New System.Drawing.Point(167, 41)
        Me.txtPaginaLargura.Name = "txtPaginaLargura"
        Me.txtPaginaLargura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPaginaLargura.Properties.Appearance.Options.UseBackColor = True
        Me.txtPaginaLargura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaLargura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaLargura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaLargura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaLargura.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaLargura.TabIndex = 2
        '
        'txtPaginaAltura
        '
        Me.txtPaginaAltura.EnterMoveNextControl = True
        Me.txtPaginaAltura.Location = New System.Drawing.Point(15, 107)
        Me.txtPaginaAltura.Name = "txtPaginaAltura"
        Me.txtPaginaAltura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPaginaAltura.Properties.Appearance.Options.UseBackColor = True
        Me.txtPaginaAltura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPaginaAltura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPaginaAltura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPaginaAltura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPaginaAltura.Size = New System.Drawing.Size(100, 20)
        Me.txtPaginaAltura.TabIndex = 4
        '
        'lblPaginaAltura
        '
        Me.lblPaginaAltura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaginaAltura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPaginaAltura.Location = New System.Drawing.Point(15, 90)
        Me.lblPaginaAltura.Name = "lblPaginaAltura"
        Me.lblPaginaAltura.Size = New System.Drawing.Size(93, 13)
        Me.lblPaginaAltura.TabIndex = 112
        Me.lblPaginaAltura.Text = "Altura da Página"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(2, 24)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape6, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(331, 309)
        Me.ShapeContainer2.TabIndex = 119
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.Teal
        Me.LineShape5.BorderWidth = 2
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 318
        Me.LineShape5.X2 = 324
        Me.LineShape5.Y1 = 265
        Me.LineShape5.Y2 = 283
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.Teal
        Me.LineShape6.BorderWidth = 2
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 115
        Me.LineShape6.X2 = 128
        Me.LineShape6.Y1 = 162
        Me.LineShape6.Y2 = 163
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.Olive
        Me.LineShape4.BorderWidth = 2
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 112
        Me.LineShape4.X2 = 129
        Me.LineShape4.Y1 = 267
        Me.LineShape4.Y2 = 271
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Olive
        Me.LineShape3.BorderWidth = 2
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 111
        Me.LineShape3.X2 = 130
        Me.LineShape3.Y1 = 44
        Me.LineShape3.Y2 = 53
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Maroon
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 113
        Me.LineShape2.X2 = 129
        Me.LineShape2.Y1 = 92
        Me.LineShape2.Y2 = 100
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Maroon
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 225
        Me.LineShape1.X2 = 233
        Me.LineShape1.Y1 = 37
        Me.LineShape1.Y2 = 42
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources._1
        Me.PictureEdit1.Location = New System.Drawing.Point(134, 67)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(185, 235)
        Me.PictureEdit1.TabIndex = 118
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.Appearance.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.txtMargemTopoConteudo)
        Me.GroupControl3.Controls.Add(Me.lblMargemEsquerdaConteudo)
        Me.GroupControl3.Controls.Add(Me.txtMargemEsquerdaConteudo)
        Me.GroupControl3.Controls.Add(Me.lblConteudoLargura)
        Me.GroupControl3.Controls.Add(Me.txtConteudoLargura)
        Me.GroupControl3.Controls.Add(Me.lblConteudoAltura)
        Me.GroupControl3.Controls.Add(Me.txtConteudoAltura)
        Me.GroupControl3.Controls.Add(Me.ShapeContainer1)
        Me.GroupControl3.Controls.Add(Me.PictureEdit3)
        Me.GroupControl3.Location = New System.Drawing.Point(682, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(310, 230)
        Me.GroupControl3.TabIndex = 14
        Me.GroupControl3.Text = "Configuração Conteúdo Etiqueta"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(18, 43)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(169, 13)
        Me.LabelControl6.TabIndex = 128
        Me.LabelControl6.Text = "Margem do Topo do Conteúdo"
        '
        'txtMargemTopoConteudo
        '
        Me.txtMargemTopoConteudo.EnterMoveNextControl = True
        Me.txtMargemTopoConteudo.Location = New System.Drawing.Point(87, 62)
        Me.txtMargemTopoConteudo.Name = "txtMargemTopoConteudo"
        Me.txtMargemTopoConteudo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMargemTopoConteudo.Properties.Appearance.Options.UseBackColor = True
        Me.txtMargemTopoConteudo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMargemTopoConteudo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMargemTopoConteudo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMargemTopoConteudo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMargemTopoConteudo.Size = New System.Drawing.Size(100, 20)
        Me.txtMargemTopoConteudo.TabIndex = 16
        '
        'lblMargemEsquerdaConteudo
        '
        Me.lblMargemEsquerdaConteudo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMargemEsquerdaConteudo.Location = New System.Drawing.Point(11, 173)
        Me.lblMargemEsquerdaConteudo.Name = "lblMargemEsquerdaConteudo"
        Me.lblMargemEsquerdaConteudo.Size = New System.Drawing.Size(176, 13)
        Me.lblMargemEsquerdaConteudo.TabIndex = 127
        Me.lblMargemEsquerdaConteudo.Text = "Margem Esquerda do Conteúdo"
        '
        'txtMargemEsquerdaConteudo
        '
        Me.txtMargemEsquerdaConteudo.EnterMoveNextControl = True
        Me.txtMargemEsquerdaConteudo.Location = New System.Drawing.Point(90, 191)
        Me.txtMargemEsquerdaConteudo.Name = "txtMargemEsquerdaConteudo"
        Me.txtMargemEsquerdaConteudo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMargemEsquerdaConteudo.Properties.Appearance.Options.UseBackColor = True
        Me.txtMargemEsquerdaConteudo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMargemEsquerdaConteudo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMargemEsquerdaConteudo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMargemEsquerdaConteudo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMargemEsquerdaConteudo.Size = New System.Drawing.Size(100, 20)
        Me.txtMargemEsquerdaConteudo.TabIndex = 18
        '
        'lblConteudoLargura
        '
        Me.lblConteudoLargura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConteudoLargura.Location = New System.Drawing.Point(206, 28)
        Me.lblConteudoLargura.Name = "lblConteudoLargura"
        Me.lblConteudoLargura.Size = New System.Drawing.Size(101, 13)
        Me.lblConteudoLargura.TabIndex = 126
        Me.lblConteudoLargura.Text = "Conteúdo Largura"
        '
        'txtConteudoLargura
        '
        Me.txtConteudoLargura.EnterMoveNextControl = True
        Me.txtConteudoLargura.Location = New System.Drawing.Point(206, 47)
        Me.txtConteudoLargura.Name = "txtConteudoLargura"
        Me.txtConteudoLargura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtConteudoLargura.Properties.Appearance.Options.UseBackColor = True
        Me.txtConteudoLargura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtConteudoLargura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtConteudoLargura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConteudoLargura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConteudoLargura.Size = New System.Drawing.Size(100, 20)
        Me.txtConteudoLargura.TabIndex = 15
        '
        'lblConteudoAltura
        '
        Me.lblConteudoAltura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConteudoAltura.Location = New System.Drawing.Point(98, 114)
        Me.lblConteudoAltura.Name = "lblConteudoAltura"
        Me.lblConteudoAltura.Size = New System.Drawing.Size(92, 13)
        Me.lblConteudoAltura.TabIndex = 125
        Me.lblConteudoAltura.Text = "Conteúdo Altura"
        '
        'txtConteudoAltura
        '
        Me.txtConteudoAltura.EnterMoveNextControl = True
        Me.txtConteudoAltura.Location = New System.Drawing.Point(90, 133)
        Me.txtConteudoAltura.Name = "txtConteudoAltura"
        Me.txtConteudoAltura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtConteudoAltura.Properties.Appearance.Options.UseBackColor = True
        Me.txtConteudoAltura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtConteudoAltura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtConteudoAltura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConteudoAltura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConteudoAltura.Size = New System.Drawing.Size(100, 20)
        Me.txtConteudoAltura.TabIndex = 17
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(2, 21)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape15, Me.LineShape14, Me.LineShape13, Me.LineShape12})
        Me.ShapeContainer1.Size = New System.Drawing.Size(306, 207)
        Me.ShapeContainer1.TabIndex = 130
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape15.BorderWidth = 2
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 181
        Me.LineShape15.X2 = 204
        Me.LineShape15.Y1 = 50
        Me.LineShape15.Y2 = 50
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape14.BorderWidth = 2
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 256
        Me.LineShape14.X2 = 256
        Me.LineShape14.Y1 = 38
        Me.LineShape14.Y2 = 52
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape13.BorderWidth = 2
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 194
        Me.LineShape13.X2 = 184
        Me.LineShape13.Y1 = 119
        Me.LineShape13.Y2 = 120
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape12.BorderWidth = 2
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 194
        Me.LineShape12.X2 = 184
        Me.LineShape12.Y1 = 166
        Me.LineShape12.Y2 = 181
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = My.Resources.Resources._1
        Me.PictureEdit3.Location = New System.Drawing.Point(196, 72)
        Me.PictureEdit3.MenuManager = Me.RibbonControl1
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit3.Size = New System.Drawing.Size(100, 155)
        Me.PictureEdit3.TabIndex = 129
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.Appearance.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.lblEtiquetaEspaco)
        Me.GroupControl2.Controls.Add(Me.txtEtiquetaEspaco)
        Me.GroupControl2.Controls.Add(Me.lblEtiquetaEsquerda)
        Me.GroupControl2.Controls.Add(Me.txtEtiquetaEsquerda)
        Me.GroupControl2.Controls.Add(Me.lblEtiquetaTop)
        Me.GroupControl2.Controls.Add(Me.txtEtiquetaTop)
        Me.GroupControl2.Controls.Add(Me.lblEtiquetaLargura)
        Me.GroupControl2.Controls.Add(Me.txtEtiquetaLargura)
        Me.GroupControl2.Controls.Add(Me.lblEtiquetaAltura)
        Me.GroupControl2.Controls.Add(Me.txtEtiquetaAltura)
        Me.GroupControl2.Controls.Add(Me.ShapeContainer3)
        Me.GroupControl2.Controls.Add(Me.PictureEdit2)
        Me.GroupControl2.Location = New System.Drawing.Point(378, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(290, 335)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Configuração  Etiqueta"
        '
        'lblEtiquetaEspaco
        '
        Me.lblEtiquetaEspaco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaEspaco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEtiquetaEspaco.Location = New System.Drawing.Point(166, 283)
        Me.lblEtiquetaEspaco.Name = "lblEtiquetaEspaco"
        Me.lblEtiquetaEspaco.Size = New System.Drawing.Size(100, 26)
        Me.lblEtiquetaEspaco.TabIndex = 102
        Me.lblEtiquetaEspaco.Text = "Espaço entre as Etiquetas Vertical"
        '
        'txtEtiquetaEspaco
        '
        Me.txtEtiquetaEspaco.EnterMoveNextControl = True
        Me.txtEtiquetaEspaco.Location = New System.Drawing.Point(166, 310)
        Me.txtEtiquetaEspaco.Name = "txtEtiquetaEspaco"
        Me.txtEtiquetaEspaco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEtiquetaEspaco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEtiquetaEspaco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaEspaco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaEspaco.Size = New System.Drawing.Size(110, 20)
        Me.txtEtiquetaEspaco.TabIndex = 13
        '
        'lblEtiquetaEsquerda
        '
        Me.lblEtiquetaEsquerda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaEsquerda.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEtiquetaEsquerda.Location = New System.Drawing.Point(15, 165)
        Me.lblEtiquetaEsquerda.Name = "lblEtiquetaEsquerda"
        Me.lblEtiquetaEsquerda.Size = New System.Drawing.Size(100, 52)
        Me.lblEtiquetaEsquerda.TabIndex = 99
        Me.lblEtiquetaEsquerda.Text = "Espaçamento da Margem Esquerda da Página"
        '
        'txtEtiquetaEsquerda
        '
        Me.txtEtiquetaEsquerda.EnterMoveNextControl = True
        Me.txtEtiquetaEsquerda.Location = New System.Drawing.Point(15, 223)
        Me.txtEtiquetaEsquerda.Name = "txtEtiquetaEsquerda"
        Me.txtEtiquetaEsquerda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEtiquetaEsquerda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEtiquetaEsquerda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaEsquerda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaEsquerda.Size = New System.Drawing.Size(100, 20)
        Me.txtEtiquetaEsquerda.TabIndex = 12
        '
        'lblEtiquetaTop
        '
        Me.lblEtiquetaTop.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaTop.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEtiquetaTop.Location = New System.Drawing.Point(20, 23)
        Me.lblEtiquetaTop.Name = "lblEtiquetaTop"
        Me.lblEtiquetaTop.Size = New System.Drawing.Size(100, 39)
        Me.lblEtiquetaTop.TabIndex = 98
        Me.lblEtiquetaTop.Text = "Espaçamento da Etiqueta para o Topo"
        '
        'txtEtiquetaTop
        '
        Me.txtEtiquetaTop.EnterMoveNextControl = True
        Me.txtEtiquetaTop.Location = New System.Drawing.Point(20, 68)
        Me.txtEtiquetaTop.Name = "txtEtiquetaTop"
        Me.txtEtiquetaTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEtiquetaTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEtiquetaTop.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaTop.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaTop.Size = New System.Drawing.Size(100, 20)
        Me.txtEtiquetaTop.TabIndex = 10
        '
        'lblEtiquetaLargura
        '
        Me.lblEtiquetaLargura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaLargura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEtiquetaLargura.Location = New System.Drawing.Point(138, 37)
        Me.lblEtiquetaLargura.Name = "lblEtiquetaLargura"
        Me.lblEtiquetaLargura.Size = New System.Drawing.Size(111, 13)
        Me.lblEtiquetaLargura.TabIndex = 101
        Me.lblEtiquetaLargura.Text = "Largura da Etiqueta"
        '
        'txtEtiquetaLargura
        '
        Me.txtEtiquetaLargura.EnterMoveNextControl = True
        Me.txtEtiquetaLargura.Location = New System.Drawing.Point(149, 56)
        Me.txtEtiquetaLargura.Name = "txtEtiquetaLargura"
        Me.txtEtiquetaLargura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEtiquetaLargura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEtiquetaLargura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaLargura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaLargura.Size = New System.Drawing.Size(100, 20)
        Me.txtEtiquetaLargura.TabIndex = 9
        '
        'lblEtiquetaAltura
        '
        Me.lblEtiquetaAltura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaAltura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEtiquetaAltura.Location = New System.Drawing.Point(15, 116)
        Me.lblEtiquetaAltura.Name = "lblEtiquetaAltura"
        Me.lblEtiquetaAltura.Size = New System.Drawing.Size(102, 13)
        Me.lblEtiquetaAltura.TabIndex = 100
        Me.lblEtiquetaAltura.Text = "Altura da Etiqueta"
        '
        'txtEtiquetaAltura
        '
        Me.txtEtiquetaAltura.EnterMoveNextControl = True
        Me.txtEtiquetaAltura.Location = New System.Drawing.Point(17, 135)
        Me.txtEtiquetaAltura.Name = "txtEtiquetaAltura"
        Me.txtEtiquetaAltura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEtiquetaAltura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEtiquetaAltura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEtiquetaAltura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEtiquetaAltura.Size = New System.Drawing.Size(100, 20)
        Me.txtEtiquetaAltura.TabIndex = 11
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(2, 21)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape11, Me.LineShape9, Me.LineShape10, Me.LineShape8, Me.LineShape7})
        Me.ShapeContainer3.Size = New System.Drawing.Size(286, 312)
        Me.ShapeContainer3.TabIndex = 121
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape11
        '
        Me.LineShape11.BorderWidth = 2
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 112
        Me.LineShape11.X2 = 122
        Me.LineShape11.Y1 = 212
        Me.LineShape11.Y2 = 212
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape9.BorderWidth = 2
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 113
        Me.LineShape9.X2 = 142
        Me.LineShape9.Y1 = 57
        Me.LineShape9.Y2 = 57
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineShape10.BorderWidth = 2
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 263
        Me.LineShape10.X2 = 271
        Me.LineShape10.Y1 = 110
        Me.LineShape10.Y2 = 290
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Purple
        Me.LineShape8.BorderWidth = 2
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 110
        Me.LineShape8.X2 = 121
        Me.LineShape8.Y1 = 123
        Me.LineShape8.Y2 = 122
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.Purple
        Me.LineShape7.BorderWidth = 2
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 189
        Me.LineShape7.X2 = 192
        Me.LineShape7.Y1 = 52
        Me.LineShape7.Y2 = 59
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources._1
        Me.PictureEdit2.Location = New System.Drawing.Point(123, 80)
        Me.PictureEdit2.MenuManager = Me.RibbonControl1
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit2.Size = New System.Drawing.Size(143, 197)
        Me.PictureEdit2.TabIndex = 119
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(994, 339)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GroupControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(27, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(339, 339)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(339, 339)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(339, 339)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GroupControl2
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(376, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(294, 339)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(294, 339)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(294, 339)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GroupControl3
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(680, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(314, 234)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(314, 234)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(314, 234)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GroupControl4
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(680, 234)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(314, 104)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(314, 104)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(314, 105)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.BestFitWeight = 10
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(150, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(27, 339)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(670, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(150, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 339)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(366, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(150, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 339)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(998, 362)
        Me.Aba_Historico.Text = "Histórico/ Excluídos"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(998, 362)
        Me.grdControlHistorico.TabIndex = 1
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'btnVoltardoExlcuido
        '
        Me.btnVoltardoExlcuido.Caption = "Voltar Excluido"
        Me.btnVoltardoExlcuido.Glyph = CType(resources.GetObject("btnVoltardoExlcuido.Glyph"), System.Drawing.Image)
        Me.btnVoltardoExlcuido.Id = 7
        Me.btnVoltardoExlcuido.LargeGlyph = CType(resources.GetObject("btnVoltardoExlcuido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltardoExlcuido.Name = "btnVoltardoExlcuido"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimirExemplo
        '
        Me.btnImprimirExemplo.Caption = "Imprimir Exemplo"
        Me.btnImprimirExemplo.Glyph = CType(resources.GetObject("btnImprimirExemplo.Glyph"), System.Drawing.Image)
        Me.btnImprimirExemplo.Id = 4
        Me.btnImprimirExemplo.LargeGlyph = CType(resources.GetObject("btnImprimirExemplo.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirExemplo.Name = "btnImprimirExemplo"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar(F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltardoExlcuido)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnImprimirExemplo)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'lcEtiquetas
        '
        Me.lcEtiquetas.AllowCustomizationMenu = False
        Me.lcEtiquetas.Controls.Add(Me.grdControlEtiquetas)
        Me.lcEtiquetas.Controls.Add(Me.Tab_ModelosEtiquetas)
        Me.lcEtiquetas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcEtiquetas.Location = New System.Drawing.Point(0, 115)
        Me.lcEtiquetas.Name = "lcEtiquetas"
        Me.lcEtiquetas.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 382, 250, 350)
        Me.lcEtiquetas.OptionsFocus.EnableAutoTabOrder = False
        Me.lcEtiquetas.Root = Me.lcgEtiquetas
        Me.lcEtiquetas.Size = New System.Drawing.Size(1008, 542)
        Me.lcEtiquetas.TabIndex = 9
        Me.lcEtiquetas.Text = "LayoutControl1"
        '
        'lcgEtiquetas
        '
        Me.lcgEtiquetas.CustomizationFormText = "lcgEtiquetas"
        Me.lcgEtiquetas.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgEtiquetas.GroupBordersVisible = False
        Me.lcgEtiquetas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaEtiquetas, Me.lciTabEtiquetas})
        Me.lcgEtiquetas.Location = New System.Drawing.Point(0, 0)
        Me.lcgEtiquetas.Name = "lcgEtiquetas"
        Me.lcgEtiquetas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgEtiquetas.Size = New System.Drawing.Size(1008, 542)
        Me.lcgEtiquetas.Text = "lcgEtiquetas"
        Me.lcgEtiquetas.TextVisible = False
        '
        'lciListaEtiquetas
        '
        Me.lciListaEtiquetas.Control = Me.grdControlEtiquetas
        Me.lciListaEtiquetas.CustomizationFormText = "lciListaEtiquetas"
        Me.lciListaEtiquetas.Location = New System.Drawing.Point(0, 394)
        Me.lciListaEtiquetas.Name = "lciListaEtiquetas"
        Me.lciListaEtiquetas.Size = New System.Drawing.Size(1008, 148)
        Me.lciListaEtiquetas.Text = "lciListaEtiquetas"
        Me.lciListaEtiquetas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaEtiquetas.TextToControlDistance = 0
        Me.lciListaEtiquetas.TextVisible = False
        '
        'lciTabEtiquetas
        '
        Me.lciTabEtiquetas.Control = Me.Tab_ModelosEtiquetas
        Me.lciTabEtiquetas.CustomizationFormText = "lciTabEtiquetas"
        Me.lciTabEtiquetas.Location = New System.Drawing.Point(0, 0)
        Me.lciTabEtiquetas.MaxSize = New System.Drawing.Size(0, 394)
        Me.lciTabEtiquetas.MinSize = New System.Drawing.Size(1008, 394)
        Me.lciTabEtiquetas.Name = "lciTabEtiquetas"
        Me.lciTabEtiquetas.Size = New System.Drawing.Size(1008, 394)
        Me.lciTabEtiquetas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabEtiquetas.Text = "lciTabEtiquetas"
        Me.lciTabEtiquetas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabEtiquetas.TextToControlDistance = 0
        Me.lciTabEtiquetas.TextVisible = False
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 10
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_modelo_etiqueta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.lcEtiquetas)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_cadastro_modelo_etiqueta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Etiquetas"
        CType(Me.grdControlEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_ModelosEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_ModelosEtiquetas.ResumeLayout(False)
        Me.Aba_Modelos.ResumeLayout(False)
        CType(Me.grpCamposEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCamposEtiquetas.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtColunas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetaEspacoVertical.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLinhas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroEtiquetas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTextoVertical.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPaginaDireita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaginaRodape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaginaEsquerda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaginaTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaginaLargura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaginaAltura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtMargemTopoConteudo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMargemEsquerdaConteudo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConteudoLargura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConteudoAltura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtEtiquetaEspaco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetaEsquerda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetaTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetaLargura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetaAltura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcEtiquetas.ResumeLayout(False)
        CType(Me.lcgEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabEtiquetas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
