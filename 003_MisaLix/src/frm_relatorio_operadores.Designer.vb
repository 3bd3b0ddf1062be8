Partial Class frm_relatorio_operadores
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_operadores))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer
        Me.RadioExibiCartao = New System.Windows.Forms.RadioButton
        Me.RadioExibiLista = New System.Windows.Forms.RadioButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colcodigo1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colnome1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsobrenome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcep1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colendereco1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colnumero = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcomplemento1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colreferencia1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbairro1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcidade1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colestado1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coltelfixo1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcelular1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colemail1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcpf1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcarteira1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfuncao1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsalario1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colperfil1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldata_nascimento1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coladmissao1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colnome_operador1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldata_cadastro1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldata_atualizacao1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colplano11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colplano21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colplano31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colplano41 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsetor_trabalho1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colpontos1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colorcamento_comissao1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colramal1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.colcodigo = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcodigo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colnome = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colnome = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.sobrenome = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_sobrenome = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcep = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcep = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colendereco = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colendereco = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcomplemento = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcomplemento = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colreferencia = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colreferencia = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colbairro = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colbairro = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcidade = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcidade = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colestado = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colestado = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.coltelfixo = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_coltelfixo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcelular = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcelular = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colemail = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colemail = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcpf = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcpf = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colrg = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colrg = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colcarteira = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colcarteira = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colfuncao = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colfuncao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colsalario = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colsalario = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colperfil = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colperfil = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.coldata_nascimento = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_coldata_nascimento = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.coladmissao = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_coladmissao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colnome_operador = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colnome_operador = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.coldata_cadastro = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_coldata_cadastro = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colsetor_trabalho = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colsetor_trabalho = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colpontos = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colpontos = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colorcamento_comissao = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colorcamento_comissao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colramal = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colramal = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colplano1 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colplano1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colplano2 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colplano2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colplano3 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colplano3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colplano4 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colplano4 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.coldata_atualizacao = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_coldata_atualizacao = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.LayoutViewColumn1 = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.item0 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        Me.Group1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.Group2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.Group3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.Group4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.Group5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem
        Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colnome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_sobrenome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colendereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcomplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colreferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colbairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colestado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_coltelfixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcelular, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colcarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colfuncao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colsalario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colperfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_coldata_nascimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_coladmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colnome_operador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_coldata_cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colsetor_trabalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colpontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colorcamento_comissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colramal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colplano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colplano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colplano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colplano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_coldata_atualizacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Imprimir"
        Me.BarButtonItem8.Glyph = CType(resources.GetObject("BarButtonItem8.Glyph"), System.Drawing.Image)
        Me.BarButtonItem8.Id = 1
        Me.BarButtonItem8.LargeGlyph = CType(resources.GetObject("BarButtonItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Sair"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 2
        Me.BarButtonItem9.LargeGlyph = CType(resources.GetObject("BarButtonItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Excel"
        Me.BarButtonItem10.Id = 5
        Me.BarButtonItem10.LargeGlyph = CType(resources.GetObject("BarButtonItem10.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem10.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem10.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Excell"
        Me.BarEditItem2.Edit = Nothing
        Me.BarEditItem2.Id = 6
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Excel"
        Me.BarButtonItem11.Glyph = CType(resources.GetObject("BarButtonItem11.Glyph"), System.Drawing.Image)
        Me.BarButtonItem11.Id = 7
        Me.BarButtonItem11.LargeGlyph = CType(resources.GetObject("BarButtonItem11.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Word"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 8
        Me.BarButtonItem12.LargeGlyph = CType(resources.GetObject("BarButtonItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Pdf"
        Me.BarButtonItem13.Glyph = CType(resources.GetObject("BarButtonItem13.Glyph"), System.Drawing.Image)
        Me.BarButtonItem13.Id = 9
        Me.BarButtonItem13.LargeGlyph = CType(resources.GetObject("BarButtonItem13.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Html"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 10
        Me.BarButtonItem14.LargeGlyph = CType(resources.GetObject("BarButtonItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 65)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 235
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.ExplorerBar
        Me.NavBarControl1.Size = New System.Drawing.Size(235, 529)
        Me.NavBarControl1.TabIndex = 8
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Tipo de Exibição"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 99
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.RadioExibiCartao)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.RadioExibiLista)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(227, 92)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'RadioExibiCartao
        '
        Me.RadioExibiCartao.AutoSize = True
        Me.RadioExibiCartao.Checked = True
        Me.RadioExibiCartao.Location = New System.Drawing.Point(8, 18)
        Me.RadioExibiCartao.Name = "RadioExibiCartao"
        Me.RadioExibiCartao.Size = New System.Drawing.Size(61, 17)
        Me.RadioExibiCartao.TabIndex = 1
        Me.RadioExibiCartao.TabStop = True
        Me.RadioExibiCartao.Text = "Cartões"
        Me.RadioExibiCartao.UseVisualStyleBackColor = True
        '
        'RadioExibiLista
        '
        Me.RadioExibiLista.AutoSize = True
        Me.RadioExibiLista.Location = New System.Drawing.Point(8, 52)
        Me.RadioExibiLista.Name = "RadioExibiLista"
        Me.RadioExibiLista.Size = New System.Drawing.Size(47, 17)
        Me.RadioExibiLista.TabIndex = 0
        Me.RadioExibiLista.Text = "Lista"
        Me.RadioExibiLista.UseVisualStyleBackColor = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(235, 65)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1055, 529)
        Me.PanelControl1.TabIndex = 9
        '
        'GridControl2
        '
        Me.GridControl2.DataMember = "gw_usuarios"
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(508, 448)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcodigo1, Me.colnome1, Me.colsobrenome, Me.colcep1, Me.colendereco1, Me.colnumero, Me.colcomplemento1, Me.colreferencia1, Me.colbairro1, Me.colcidade1, Me.colestado1, Me.coltelfixo1, Me.colcelular1, Me.colemail1, Me.colcpf1, Me.colrg1, Me.colcarteira1, Me.colfuncao1, Me.colsalario1, Me.colperfil1, Me.coldata_nascimento1, Me.coladmissao1, Me.colnome_operador1, Me.coldata_cadastro1, Me.coldata_atualizacao1, Me.colplano11, Me.colplano21, Me.colplano31, Me.colplano41, Me.colsetor_trabalho1, Me.colpontos1, Me.colorcamento_comissao1, Me.colramal1})
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.Name = "GridView1"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colcomplemento1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colcodigo1
        '
        Me.colcodigo1.Caption = "Código"
        Me.colcodigo1.FieldName = "codigo"
        Me.colcodigo1.Name = "colcodigo1"
        Me.colcodigo1.OptionsColumn.AllowEdit = False
        Me.colcodigo1.Visible = True
        Me.colcodigo1.VisibleIndex = 0
        Me.colcodigo1.Width = 45
        '
        'colnome1
        '
        Me.colnome1.Caption = "Nome"
        Me.colnome1.FieldName = "nome"
        Me.colnome1.Name = "colnome1"
        Me.colnome1.OptionsColumn.AllowEdit = False
        Me.colnome1.Visible = True
        Me.colnome1.VisibleIndex = 1
        Me.colnome1.Width = 79
        '
        'colsobrenome
        '
        Me.colsobrenome.Caption = "Sobrenome"
        Me.colsobrenome.FieldName = "sobrenome"
        Me.colsobrenome.Name = "colsobrenome"
        Me.colsobrenome.OptionsColumn.AllowEdit = False
        Me.colsobrenome.Visible = True
        Me.colsobrenome.VisibleIndex = 2
        Me.colsobrenome.Width = 115
        '
        'colcep1
        '
        Me.colcep1.Caption = "Cep"
        Me.colcep1.FieldName = "cep"
        Me.colcep1.Name = "colcep1"
        Me.colcep1.OptionsColumn.AllowEdit = False
        Me.colcep1.Visible = True
        Me.colcep1.VisibleIndex = 3
        Me.colcep1.Width = 55
        '
        'colendereco1
        '
        Me.colendereco1.Caption = "Endereço"
        Me.colendereco1.FieldName = "endereco"
        Me.colendereco1.Name = "colendereco1"
        Me.colendereco1.OptionsColumn.AllowEdit = False
        Me.colendereco1.Visible = True
        Me.colendereco1.VisibleIndex = 4
        Me.colendereco1.Width = 194
        '
        'colnumero
        '
        Me.colnumero.Caption = "Num."
        Me.colnumero.FieldName = "numero"
        Me.colnumero.Name = "colnumero"
        Me.colnumero.OptionsColumn.AllowEdit = False
        Me.colnumero.Visible = True
        Me.colnumero.VisibleIndex = 5
        Me.colnumero.Width = 32
        '
        'colcomplemento1
        '
        Me.colcomplemento1.Caption = "Compl."
        Me.colcomplemento1.FieldName = "complemento"
        Me.colcomplemento1.Name = "colcomplemento1"
        Me.colcomplemento1.OptionsColumn.AllowEdit = False
        Me.colcomplemento1.Visible = True
        Me.colcomplemento1.VisibleIndex = 6
        Me.colcomplemento1.Width = 66
        '
        'colreferencia1
        '
        Me.colreferencia1.Caption = "Ref."
        Me.colreferencia1.FieldName = "referencia"
        Me.colreferencia1.Name = "colreferencia1"
        Me.colreferencia1.OptionsColumn.AllowEdit = False
        Me.colreferencia1.Visible = True
        Me.colreferencia1.VisibleIndex = 7
        Me.colreferencia1.Width = 96
        '
        'colbairro1
        '
        Me.colbairro1.Caption = "Bairro"
        Me.colbairro1.FieldName = "bairro"
        Me.colbairro1.Name = "colbairro1"
        Me.colbairro1.OptionsColumn.AllowEdit = False
        Me.colbairro1.Visible = True
        Me.colbairro1.VisibleIndex = 8
        Me.colbairro1.Width = 150
        '
        'colcidade1
        '
        Me.colcidade1.Caption = "Cidade"
        Me.colcidade1.FieldName = "cidade"
        Me.colcidade1.Name = "colcidade1"
        Me.colcidade1.OptionsColumn.AllowEdit = False
        Me.colcidade1.Visible = True
        Me.colcidade1.VisibleIndex = 9
        Me.colcidade1.Width = 63
        '
        'colestado1
        '
        Me.colestado1.Caption = "UF"
        Me.colestado1.FieldName = "estado"
        Me.colestado1.Name = "colestado1"
        Me.colestado1.OptionsColumn.AllowEdit = False
        Me.colestado1.Visible = True
        Me.colestado1.VisibleIndex = 10
        Me.colestado1.Width = 20
        '
        'coltelfixo1
        '
        Me.coltelfixo1.Caption = "Tel. Fixo"
        Me.coltelfixo1.FieldName = "telfixo"
        Me.coltelfixo1.Name = "coltelfixo1"
        Me.coltelfixo1.OptionsColumn.AllowEdit = False
        Me.coltelfixo1.Visible = True
        Me.coltelfixo1.VisibleIndex = 11
        Me.coltelfixo1.Width = 49
        '
        'colcelular1
        '
        Me.colcelular1.Caption = "Tel. Cel"
        Me.colcelular1.FieldName = "celular"
        Me.colcelular1.Name = "colcelular1"
        Me.colcelular1.OptionsColumn.AllowEdit = False
        Me.colcelular1.Width = 78
        '
        'colemail1
        '
        Me.colemail1.Caption = "E-mail"
        Me.colemail1.FieldName = "email"
        Me.colemail1.Name = "colemail1"
        Me.colemail1.OptionsColumn.AllowEdit = False
        Me.colemail1.Visible = True
        Me.colemail1.VisibleIndex = 12
        Me.colemail1.Width = 188
        '
        'colcpf1
        '
        Me.colcpf1.Caption = "CPF"
        Me.colcpf1.FieldName = "cpf"
        Me.colcpf1.Name = "colcpf1"
        Me.colcpf1.OptionsColumn.AllowEdit = False
        '
        'colrg1
        '
        Me.colrg1.Caption = "RG"
        Me.colrg1.FieldName = "rg"
        Me.colrg1.Name = "colrg1"
        Me.colrg1.OptionsColumn.AllowEdit = False
        '
        'colcarteira1
        '
        Me.colcarteira1.Caption = "CTPS"
        Me.colcarteira1.FieldName = "carteira"
        Me.colcarteira1.Name = "colcarteira1"
        Me.colcarteira1.OptionsColumn.AllowEdit = False
        '
        'colfuncao1
        '
        Me.colfuncao1.Caption = "Função"
        Me.colfuncao1.FieldName = "funcao"
        Me.colfuncao1.Name = "colfuncao1"
        Me.colfuncao1.OptionsColumn.AllowEdit = False
        '
        'colsalario1
        '
        Me.colsalario1.Caption = "Salário"
        Me.colsalario1.FieldName = "salario"
        Me.colsalario1.Name = "colsalario1"
        Me.colsalario1.OptionsColumn.AllowEdit = False
        '
        'colperfil1
        '
        Me.colperfil1.Caption = "Perfil"
        Me.colperfil1.FieldName = "perfil"
        Me.colperfil1.Name = "colperfil1"
        Me.colperfil1.OptionsColumn.AllowEdit = False
        '
        'coldata_nascimento1
        '
        Me.coldata_nascimento1.Caption = "Dta Nasc."
        Me.coldata_nascimento1.DisplayFormat.FormatString = "G"
        Me.coldata_nascimento1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldata_nascimento1.FieldName = "data_nascimento"
        Me.coldata_nascimento1.Name = "coldata_nascimento1"
        Me.coldata_nascimento1.OptionsColumn.AllowEdit = False
        '
        'coladmissao1
        '
        Me.coladmissao1.Caption = "Dta Adminssão"
        Me.coladmissao1.DisplayFormat.FormatString = "G"
        Me.coladmissao1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coladmissao1.FieldName = "admissao"
        Me.coladmissao1.Name = "coladmissao1"
        Me.coladmissao1.OptionsColumn.AllowEdit = False
        '
        'colnome_operador1
        '
        Me.colnome_operador1.Caption = "Op. Atualização"
        Me.colnome_operador1.FieldName = "nome_operador"
        Me.colnome_operador1.Name = "colnome_operador1"
        Me.colnome_operador1.OptionsColumn.AllowEdit = False
        '
        'coldata_cadastro1
        '
        Me.coldata_cadastro1.Caption = "Dta Cadastro"
        Me.coldata_cadastro1.DisplayFormat.FormatString = "G"
        Me.coldata_cadastro1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldata_cadastro1.FieldName = "data_cadastro"
        Me.coldata_cadastro1.Name = "coldata_cadastro1"
        Me.coldata_cadastro1.OptionsColumn.AllowEdit = False
        '
        'coldata_atualizacao1
        '
        Me.coldata_atualizacao1.Caption = "Dta Atualização"
        Me.coldata_atualizacao1.DisplayFormat.FormatString = "G"
        Me.coldata_atualizacao1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldata_atualizacao1.FieldName = "data_atualizacao"
        Me.coldata_atualizacao1.Name = "coldata_atualizacao1"
        Me.coldata_atualizacao1.OptionsColumn.AllowEdit = False
        '
        'colplano11
        '
        Me.colplano11.Caption = "Plano 1"
        Me.colplano11.FieldName = "plano1"
        Me.colplano11.Name = "colplano11"
        Me.colplano11.OptionsColumn.AllowEdit = False
        '
        'colplano21
        '
        Me.colplano21.Caption = "Plano 2"
        Me.colplano21.FieldName = "plano2"
        Me.colplano21.Name = "colplano21"
        Me.colplano21.OptionsColumn.AllowEdit = False
        '
        'colplano31
        '
        Me.colplano31.Caption = "Plano 3"
        Me.colplano31.FieldName = "plano3"
        Me.colplano31.Name = "colplano31"
        Me.colplano31.OptionsColumn.AllowEdit = False
        '
        'colplano41
        '
        Me.colplano41.Caption = "Plano 4"
        Me.colplano41.FieldName = "plano4"
        Me.colplano41.Name = "colplano41"
        Me.colplano41.OptionsColumn.AllowEdit = False
        '
        'colsetor_trabalho1
        '
        Me.colsetor_trabalho1.Caption = "Setor"
        Me.colsetor_trabalho1.FieldName = "setor_trabalho"
        Me.colsetor_trabalho1.Name = "colsetor_trabalho1"
        Me.colsetor_trabalho1.OptionsColumn.AllowEdit = False
        Me.colsetor_trabalho1.Width = 152
        '
        'colpontos1
        '
        Me.colpontos1.Caption = "Pontos"
        Me.colpontos1.FieldName = "pontos"
        Me.colpontos1.Name = "colpontos1"
        Me.colpontos1.OptionsColumn.AllowEdit = False
        '
        'colorcamento_comissao1
        '
        Me.colorcamento_comissao1.Caption = "Comissão"
        Me.colorcamento_comissao1.FieldName = "orcamento_comissao"
        Me.colorcamento_comissao1.Name = "colorcamento_comissao1"
        Me.colorcamento_comissao1.OptionsColumn.AllowEdit = False
        '
        'colramal1
        '
        Me.colramal1.Caption = "Ramal"
        Me.colramal1.FieldName = "ramal"
        Me.colramal1.Name = "colramal1"
        Me.colramal1.OptionsColumn.AllowEdit = False
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "gw_usuarios"
        Me.GridControl1.Location = New System.Drawing.Point(505, 0)
        Me.GridControl1.MainView = Me.LayoutView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(550, 448)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LayoutView1})
        '
        'LayoutView1
        '
        Me.LayoutView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colcodigo, Me.colnome, Me.sobrenome, Me.colcep, Me.colendereco, Me.colcomplemento, Me.colreferencia, Me.colbairro, Me.colcidade, Me.colestado, Me.coltelfixo, Me.colcelular, Me.colemail, Me.colcpf, Me.colrg, Me.colcarteira, Me.colfuncao, Me.colsalario, Me.colperfil, Me.coldata_nascimento, Me.coladmissao, Me.colnome_operador, Me.coldata_cadastro, Me.colsetor_trabalho, Me.colpontos, Me.colorcamento_comissao, Me.colramal, Me.colplano1, Me.colplano2, Me.colplano3, Me.colplano4, Me.coldata_atualizacao, Me.LayoutViewColumn1})
        Me.LayoutView1.GridControl = Me.GridControl1
        Me.LayoutView1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item0})
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.OptionsItemText.TextToControlDistance = 1
        Me.LayoutView1.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Row
        Me.LayoutView1.TemplateCard = Me.LayoutViewCard1
        '
        'colcodigo
        '
        Me.colcodigo.Caption = "Código"
        Me.colcodigo.FieldName = "codigo"
        Me.colcodigo.LayoutViewField = Me.layoutViewField_colcodigo
        Me.colcodigo.Name = "colcodigo"
        Me.colcodigo.Width = 47
        '
        'layoutViewField_colcodigo
        '
        Me.layoutViewField_colcodigo.EditorPreferredWidth = 135
        Me.layoutViewField_colcodigo.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colcodigo.Name = "layoutViewField_colcodigo"
        Me.layoutViewField_colcodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcodigo.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_colcodigo.TextSize = New System.Drawing.Size(58, 13)
        '
        'colnome
        '
        Me.colnome.Caption = "Nome"
        Me.colnome.FieldName = "nome"
        Me.colnome.LayoutViewField = Me.layoutViewField_colnome
        Me.colnome.Name = "colnome"
        Me.colnome.Width = 43
        '
        'layoutViewField_colnome
        '
        Me.layoutViewField_colnome.EditorPreferredWidth = 135
        Me.layoutViewField_colnome.Location = New System.Drawing.Point(0, 22)
        Me.layoutViewField_colnome.Name = "layoutViewField_colnome"
        Me.layoutViewField_colnome.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colnome.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_colnome.TextSize = New System.Drawing.Size(58, 13)
        '
        'sobrenome
        '
        Me.sobrenome.Caption = "Sobrenome"
        Me.sobrenome.FieldName = "sobrenome"
        Me.sobrenome.LayoutViewField = Me.layoutViewField_sobrenome
        Me.sobrenome.Name = "sobrenome"
        '
        'layoutViewField_sobrenome
        '
        Me.layoutViewField_sobrenome.EditorPreferredWidth = 135
        Me.layoutViewField_sobrenome.Location = New System.Drawing.Point(0, 44)
        Me.layoutViewField_sobrenome.Name = "layoutViewField_sobrenome"
        Me.layoutViewField_sobrenome.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_sobrenome.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_sobrenome.TextSize = New System.Drawing.Size(58, 13)
        '
        'colcep
        '
        Me.colcep.Caption = "Cep"
        Me.colcep.FieldName = "cep"
        Me.colcep.LayoutViewField = Me.layoutViewField_colcep
        Me.colcep.Name = "colcep"
        Me.colcep.Width = 40
        '
        'layoutViewField_colcep
        '
        Me.layoutViewField_colcep.EditorPreferredWidth = 120
        Me.layoutViewField_colcep.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colcep.Name = "layoutViewField_colcep"
        Me.layoutViewField_colcep.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcep.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcep.TextSize = New System.Drawing.Size(69, 13)
        '
        'colendereco
        '
        Me.colendereco.Caption = "Endereço"
        Me.colendereco.FieldName = "endereco"
        Me.colendereco.LayoutViewField = Me.layoutViewField_colendereco
        Me.colendereco.Name = "colendereco"
        Me.colendereco.Width = 56
        '
        'layoutViewField_colendereco
        '
        Me.layoutViewField_colendereco.EditorPreferredWidth = 120
        Me.layoutViewField_colendereco.Location = New System.Drawing.Point(0, 22)
        Me.layoutViewField_colendereco.Name = "layoutViewField_colendereco"
        Me.layoutViewField_colendereco.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colendereco.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colendereco.TextSize = New System.Drawing.Size(69, 13)
        '
        'colcomplemento
        '
        Me.colcomplemento.Caption = "Complemento"
        Me.colcomplemento.FieldName = "complemento"
        Me.colcomplemento.LayoutViewField = Me.layoutViewField_colcomplemento
        Me.colcomplemento.Name = "colcomplemento"
        Me.colcomplemento.Width = 28
        '
        'layoutViewField_colcomplemento
        '
        Me.layoutViewField_colcomplemento.EditorPreferredWidth = 120
        Me.layoutViewField_colcomplemento.Location = New System.Drawing.Point(0, 44)
        Me.layoutViewField_colcomplemento.Name = "layoutViewField_colcomplemento"
        Me.layoutViewField_colcomplemento.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcomplemento.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcomplemento.TextSize = New System.Drawing.Size(69, 13)
        '
        'colreferencia
        '
        Me.colreferencia.Caption = "Referência"
        Me.colreferencia.FieldName = "referencia"
        Me.colreferencia.LayoutViewField = Me.layoutViewField_colreferencia
        Me.colreferencia.Name = "colreferencia"
        Me.colreferencia.Width = 28
        '
        'layoutViewField_colreferencia
        '
        Me.layoutViewField_colreferencia.EditorPreferredWidth = 120
        Me.layoutViewField_colreferencia.Location = New System.Drawing.Point(0, 66)
        Me.layoutViewField_colreferencia.Name = "layoutViewField_colreferencia"
        Me.layoutViewField_colreferencia.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colreferencia.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colreferencia.TextSize = New System.Drawing.Size(69, 13)
        '
        'colbairro
        '
        Me.colbairro.Caption = "Bairro"
        Me.colbairro.FieldName = "bairro"
        Me.colbairro.LayoutViewField = Me.layoutViewField_colbairro
        Me.colbairro.Name = "colbairro"
        Me.colbairro.Width = 28
        '
        'layoutViewField_colbairro
        '
        Me.layoutViewField_colbairro.EditorPreferredWidth = 120
        Me.layoutViewField_colbairro.Location = New System.Drawing.Point(0, 88)
        Me.layoutViewField_colbairro.Name = "layoutViewField_colbairro"
        Me.layoutViewField_colbairro.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colbairro.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colbairro.TextSize = New System.Drawing.Size(69, 13)
        '
        'colcidade
        '
        Me.colcidade.Caption = "Cidade"
        Me.colcidade.FieldName = "cidade"
        Me.colcidade.LayoutViewField = Me.layoutViewField_colcidade
        Me.colcidade.Name = "colcidade"
        Me.colcidade.Width = 28
        '
        'layoutViewField_colcidade
        '
        Me.layoutViewField_colcidade.EditorPreferredWidth = 120
        Me.layoutViewField_colcidade.Location = New System.Drawing.Point(0, 110)
        Me.layoutViewField_colcidade.Name = "layoutViewField_colcidade"
        Me.layoutViewField_colcidade.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcidade.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcidade.TextSize = New System.Drawing.Size(69, 13)
        '
        'colestado
        '
        Me.colestado.Caption = "Estado"
        Me.colestado.FieldName = "estado"
        Me.colestado.LayoutViewField = Me.layoutViewField_colestado
        Me.colestado.Name = "colestado"
        Me.colestado.Width = 28
        '
        'layoutViewField_colestado
        '
        Me.layoutViewField_colestado.EditorPreferredWidth = 120
        Me.layoutViewField_colestado.Location = New System.Drawing.Point(0, 132)
        Me.layoutViewField_colestado.Name = "layoutViewField_colestado"
        Me.layoutViewField_colestado.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colestado.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colestado.TextSize = New System.Drawing.Size(69, 13)
        '
        'coltelfixo
        '
        Me.coltelfixo.Caption = "Tel. Fixo"
        Me.coltelfixo.FieldName = "telfixo"
        Me.coltelfixo.LayoutViewField = Me.layoutViewField_coltelfixo
        Me.coltelfixo.Name = "coltelfixo"
        Me.coltelfixo.Width = 28
        '
        'layoutViewField_coltelfixo
        '
        Me.layoutViewField_coltelfixo.EditorPreferredWidth = 131
        Me.layoutViewField_coltelfixo.Location = New System.Drawing.Point(0, 22)
        Me.layoutViewField_coltelfixo.Name = "layoutViewField_coltelfixo"
        Me.layoutViewField_coltelfixo.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_coltelfixo.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_coltelfixo.TextSize = New System.Drawing.Size(58, 13)
        '
        'colcelular
        '
        Me.colcelular.Caption = "Tel. Celular"
        Me.colcelular.FieldName = "celular"
        Me.colcelular.LayoutViewField = Me.layoutViewField_colcelular
        Me.colcelular.Name = "colcelular"
        Me.colcelular.Width = 28
        '
        'layoutViewField_colcelular
        '
        Me.layoutViewField_colcelular.EditorPreferredWidth = 131
        Me.layoutViewField_colcelular.Location = New System.Drawing.Point(0, 44)
        Me.layoutViewField_colcelular.Name = "layoutViewField_colcelular"
        Me.layoutViewField_colcelular.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcelular.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcelular.TextSize = New System.Drawing.Size(58, 13)
        '
        'colemail
        '
        Me.colemail.Caption = "E-mail"
        Me.colemail.FieldName = "email"
        Me.colemail.LayoutViewField = Me.layoutViewField_colemail
        Me.colemail.Name = "colemail"
        Me.colemail.Width = 28
        '
        'layoutViewField_colemail
        '
        Me.layoutViewField_colemail.EditorPreferredWidth = 131
        Me.layoutViewField_colemail.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colemail.Name = "layoutViewField_colemail"
        Me.layoutViewField_colemail.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colemail.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colemail.TextSize = New System.Drawing.Size(58, 13)
        '
        'colcpf
        '
        Me.colcpf.Caption = "CPF"
        Me.colcpf.FieldName = "cpf"
        Me.colcpf.LayoutViewField = Me.layoutViewField_colcpf
        Me.colcpf.Name = "colcpf"
        Me.colcpf.Width = 28
        '
        'layoutViewField_colcpf
        '
        Me.layoutViewField_colcpf.EditorPreferredWidth = 160
        Me.layoutViewField_colcpf.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colcpf.Name = "layoutViewField_colcpf"
        Me.layoutViewField_colcpf.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcpf.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcpf.TextSize = New System.Drawing.Size(29, 13)
        '
        'colrg
        '
        Me.colrg.Caption = "RG"
        Me.colrg.FieldName = "rg"
        Me.colrg.LayoutViewField = Me.layoutViewField_colrg
        Me.colrg.Name = "colrg"
        Me.colrg.Width = 28
        '
        'layoutViewField_colrg
        '
        Me.layoutViewField_colrg.EditorPreferredWidth = 160
        Me.layoutViewField_colrg.Location = New System.Drawing.Point(0, 22)
        Me.layoutViewField_colrg.Name = "layoutViewField_colrg"
        Me.layoutViewField_colrg.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colrg.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colrg.TextSize = New System.Drawing.Size(29, 13)
        '
        'colcarteira
        '
        Me.colcarteira.Caption = "CTPS"
        Me.colcarteira.FieldName = "carteira"
        Me.colcarteira.LayoutViewField = Me.layoutViewField_colcarteira
        Me.colcarteira.Name = "colcarteira"
        Me.colcarteira.Width = 28
        '
        'layoutViewField_colcarteira
        '
        Me.layoutViewField_colcarteira.EditorPreferredWidth = 160
        Me.layoutViewField_colcarteira.Location = New System.Drawing.Point(0, 44)
        Me.layoutViewField_colcarteira.Name = "layoutViewField_colcarteira"
        Me.layoutViewField_colcarteira.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colcarteira.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colcarteira.TextSize = New System.Drawing.Size(29, 13)
        '
        'colfuncao
        '
        Me.colfuncao.Caption = "Função"
        Me.colfuncao.FieldName = "funcao"
        Me.colfuncao.LayoutViewField = Me.layoutViewField_colfuncao
        Me.colfuncao.Name = "colfuncao"
        Me.colfuncao.Width = 28
        '
        'layoutViewField_colfuncao
        '
        Me.layoutViewField_colfuncao.EditorPreferredWidth = 135
        Me.layoutViewField_colfuncao.Location = New System.Drawing.Point(0, 66)
        Me.layoutViewField_colfuncao.Name = "layoutViewField_colfuncao"
        Me.layoutViewField_colfuncao.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colfuncao.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_colfuncao.TextSize = New System.Drawing.Size(58, 13)
        '
        'colsalario
        '
        Me.colsalario.Caption = "Salário"
        Me.colsalario.FieldName = "salario"
        Me.colsalario.LayoutViewField = Me.layoutViewField_colsalario
        Me.colsalario.Name = "colsalario"
        Me.colsalario.Width = 28
        '
        'layoutViewField_colsalario
        '
        Me.layoutViewField_colsalario.EditorPreferredWidth = 120
        Me.layoutViewField_colsalario.Location = New System.Drawing.Point(0, 96)
        Me.layoutViewField_colsalario.Name = "layoutViewField_colsalario"
        Me.layoutViewField_colsalario.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colsalario.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_colsalario.TextSize = New System.Drawing.Size(49, 13)
        '
        'colperfil
        '
        Me.colperfil.Caption = "Perfil"
        Me.colperfil.FieldName = "perfil"
        Me.colperfil.LayoutViewField = Me.layoutViewField_colperfil
        Me.colperfil.Name = "colperfil"
        Me.colperfil.Width = 28
        '
        'layoutViewField_colperfil
        '
        Me.layoutViewField_colperfil.EditorPreferredWidth = 135
        Me.layoutViewField_colperfil.Location = New System.Drawing.Point(0, 88)
        Me.layoutViewField_colperfil.Name = "layoutViewField_colperfil"
        Me.layoutViewField_colperfil.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colperfil.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_colperfil.TextSize = New System.Drawing.Size(58, 13)
        '
        'coldata_nascimento
        '
        Me.coldata_nascimento.Caption = "Dta Nasc"
        Me.coldata_nascimento.FieldName = "data_nascimento"
        Me.coldata_nascimento.LayoutViewField = Me.layoutViewField_coldata_nascimento
        Me.coldata_nascimento.Name = "coldata_nascimento"
        Me.coldata_nascimento.Width = 28
        '
        'layoutViewField_coldata_nascimento
        '
        Me.layoutViewField_coldata_nascimento.EditorPreferredWidth = 135
        Me.layoutViewField_coldata_nascimento.Location = New System.Drawing.Point(0, 132)
        Me.layoutViewField_coldata_nascimento.Name = "layoutViewField_coldata_nascimento"
        Me.layoutViewField_coldata_nascimento.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_coldata_nascimento.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_coldata_nascimento.TextSize = New System.Drawing.Size(58, 13)
        '
        'coladmissao
        '
        Me.coladmissao.Caption = "Dta Admissão"
        Me.coladmissao.FieldName = "admissao"
        Me.coladmissao.LayoutViewField = Me.layoutViewField_coladmissao
        Me.coladmissao.Name = "coladmissao"
        Me.coladmissao.Width = 28
        '
        'layoutViewField_coladmissao
        '
        Me.layoutViewField_coladmissao.EditorPreferredWidth = 96
        Me.layoutViewField_coladmissao.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_coladmissao.Name = "layoutViewField_coladmissao"
        Me.layoutViewField_coladmissao.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_coladmissao.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_coladmissao.TextSize = New System.Drawing.Size(79, 13)
        '
        'colnome_operador
        '
        Me.colnome_operador.Caption = "Op. Cadastro"
        Me.colnome_operador.FieldName = "nome_operador"
        Me.colnome_operador.LayoutViewField = Me.layoutViewField_colnome_operador
        Me.colnome_operador.Name = "colnome_operador"
        Me.colnome_operador.Width = 28
        '
        'layoutViewField_colnome_operador
        '
        Me.layoutViewField_colnome_operador.EditorPreferredWidth = 96
        Me.layoutViewField_colnome_operador.Location = New System.Drawing.Point(0, 68)
        Me.layoutViewField_colnome_operador.Name = "layoutViewField_colnome_operador"
        Me.layoutViewField_colnome_operador.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colnome_operador.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_colnome_operador.TextSize = New System.Drawing.Size(79, 13)
        '
        'coldata_cadastro
        '
        Me.coldata_cadastro.Caption = "Dta Cadastro"
        Me.coldata_cadastro.DisplayFormat.FormatString = "G"
        Me.coldata_cadastro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldata_cadastro.FieldName = "data_cadastro"
        Me.coldata_cadastro.LayoutViewField = Me.layoutViewField_coldata_cadastro
        Me.coldata_cadastro.Name = "coldata_cadastro"
        Me.coldata_cadastro.Width = 28
        '
        'layoutViewField_coldata_cadastro
        '
        Me.layoutViewField_coldata_cadastro.EditorPreferredWidth = 96
        Me.layoutViewField_coldata_cadastro.Location = New System.Drawing.Point(0, 22)
        Me.layoutViewField_coldata_cadastro.Name = "layoutViewField_coldata_cadastro"
        Me.layoutViewField_coldata_cadastro.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_coldata_cadastro.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_coldata_cadastro.TextSize = New System.Drawing.Size(79, 13)
        '
        'colsetor_trabalho
        '
        Me.colsetor_trabalho.Caption = "Setor"
        Me.colsetor_trabalho.FieldName = "setor_trabalho"
        Me.colsetor_trabalho.LayoutViewField = Me.layoutViewField_colsetor_trabalho
        Me.colsetor_trabalho.Name = "colsetor_trabalho"
        Me.colsetor_trabalho.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colsetor_trabalho.Width = 28
        '
        'layoutViewField_colsetor_trabalho
        '
        Me.layoutViewField_colsetor_trabalho.EditorPreferredWidth = 135
        Me.layoutViewField_colsetor_trabalho.Location = New System.Drawing.Point(0, 110)
        Me.layoutViewField_colsetor_trabalho.Name = "layoutViewField_colsetor_trabalho"
        Me.layoutViewField_colsetor_trabalho.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colsetor_trabalho.Size = New System.Drawing.Size(202, 22)
        Me.layoutViewField_colsetor_trabalho.TextSize = New System.Drawing.Size(58, 13)
        '
        'colpontos
        '
        Me.colpontos.Caption = "Pontos"
        Me.colpontos.FieldName = "pontos"
        Me.colpontos.LayoutViewField = Me.layoutViewField_colpontos
        Me.colpontos.Name = "colpontos"
        Me.colpontos.Width = 28
        '
        'layoutViewField_colpontos
        '
        Me.layoutViewField_colpontos.EditorPreferredWidth = 120
        Me.layoutViewField_colpontos.Location = New System.Drawing.Point(0, 118)
        Me.layoutViewField_colpontos.Name = "layoutViewField_colpontos"
        Me.layoutViewField_colpontos.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colpontos.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_colpontos.TextSize = New System.Drawing.Size(49, 13)
        '
        'colorcamento_comissao
        '
        Me.colorcamento_comissao.Caption = "Comissão"
        Me.colorcamento_comissao.FieldName = "orcamento_comissao"
        Me.colorcamento_comissao.LayoutViewField = Me.layoutViewField_colorcamento_comissao
        Me.colorcamento_comissao.Name = "colorcamento_comissao"
        Me.colorcamento_comissao.Width = 28
        '
        'layoutViewField_colorcamento_comissao
        '
        Me.layoutViewField_colorcamento_comissao.EditorPreferredWidth = 120
        Me.layoutViewField_colorcamento_comissao.Location = New System.Drawing.Point(0, 140)
        Me.layoutViewField_colorcamento_comissao.Name = "layoutViewField_colorcamento_comissao"
        Me.layoutViewField_colorcamento_comissao.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colorcamento_comissao.Size = New System.Drawing.Size(178, 22)
        Me.layoutViewField_colorcamento_comissao.TextSize = New System.Drawing.Size(49, 13)
        '
        'colramal
        '
        Me.colramal.Caption = "Ramal"
        Me.colramal.FieldName = "ramal"
        Me.colramal.LayoutViewField = Me.layoutViewField_colramal
        Me.colramal.Name = "colramal"
        Me.colramal.Width = 165
        '
        'layoutViewField_colramal
        '
        Me.layoutViewField_colramal.EditorPreferredWidth = 131
        Me.layoutViewField_colramal.Location = New System.Drawing.Point(0, 66)
        Me.layoutViewField_colramal.Name = "layoutViewField_colramal"
        Me.layoutViewField_colramal.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colramal.Size = New System.Drawing.Size(198, 22)
        Me.layoutViewField_colramal.TextSize = New System.Drawing.Size(58, 13)
        '
        'colplano1
        '
        Me.colplano1.Caption = "Plano 1"
        Me.colplano1.FieldName = "plano1"
        Me.colplano1.LayoutViewField = Me.layoutViewField_colplano1
        Me.colplano1.Name = "colplano1"
        '
        'layoutViewField_colplano1
        '
        Me.layoutViewField_colplano1.EditorPreferredWidth = 118
        Me.layoutViewField_colplano1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colplano1.Name = "layoutViewField_colplano1"
        Me.layoutViewField_colplano1.Size = New System.Drawing.Size(178, 24)
        Me.layoutViewField_colplano1.TextSize = New System.Drawing.Size(49, 13)
        Me.layoutViewField_colplano1.TextToControlDistance = 1
        '
        'colplano2
        '
        Me.colplano2.Caption = "Plano 2"
        Me.colplano2.FieldName = "plano2"
        Me.colplano2.LayoutViewField = Me.layoutViewField_colplano2
        Me.colplano2.Name = "colplano2"
        '
        'layoutViewField_colplano2
        '
        Me.layoutViewField_colplano2.EditorPreferredWidth = 118
        Me.layoutViewField_colplano2.Location = New System.Drawing.Point(0, 24)
        Me.layoutViewField_colplano2.Name = "layoutViewField_colplano2"
        Me.layoutViewField_colplano2.Size = New System.Drawing.Size(178, 24)
        Me.layoutViewField_colplano2.TextSize = New System.Drawing.Size(49, 13)
        Me.layoutViewField_colplano2.TextToControlDistance = 1
        '
        'colplano3
        '
        Me.colplano3.Caption = "Plano 3"
        Me.colplano3.FieldName = "plano3"
        Me.colplano3.LayoutViewField = Me.layoutViewField_colplano3
        Me.colplano3.Name = "colplano3"
        '
        'layoutViewField_colplano3
        '
        Me.layoutViewField_colplano3.EditorPreferredWidth = 118
        Me.layoutViewField_colplano3.Location = New System.Drawing.Point(0, 48)
        Me.layoutViewField_colplano3.Name = "layoutViewField_colplano3"
        Me.layoutViewField_colplano3.Size = New System.Drawing.Size(178, 24)
        Me.layoutViewField_colplano3.TextSize = New System.Drawing.Size(49, 13)
        Me.layoutViewField_colplano3.TextToControlDistance = 1
        '
        'colplano4
        '
        Me.colplano4.Caption = "Plano 4"
        Me.colplano4.FieldName = "plano4"
        Me.colplano4.LayoutViewField = Me.layoutViewField_colplano4
        Me.colplano4.Name = "colplano4"
        '
        'layoutViewField_colplano4
        '
        Me.layoutViewField_colplano4.EditorPreferredWidth = 118
        Me.layoutViewField_colplano4.Location = New System.Drawing.Point(0, 72)
        Me.layoutViewField_colplano4.Name = "layoutViewField_colplano4"
        Me.layoutViewField_colplano4.Size = New System.Drawing.Size(178, 24)
        Me.layoutViewField_colplano4.TextSize = New System.Drawing.Size(49, 13)
        Me.layoutViewField_colplano4.TextToControlDistance = 1
        '
        'coldata_atualizacao
        '
        Me.coldata_atualizacao.Caption = "Dta Atualização"
        Me.coldata_atualizacao.FieldName = "data_atualizacao"
        Me.coldata_atualizacao.LayoutViewField = Me.layoutViewField_coldata_atualizacao
        Me.coldata_atualizacao.Name = "coldata_atualizacao"
        '
        'layoutViewField_coldata_atualizacao
        '
        Me.layoutViewField_coldata_atualizacao.EditorPreferredWidth = 94
        Me.layoutViewField_coldata_atualizacao.Location = New System.Drawing.Point(0, 44)
        Me.layoutViewField_coldata_atualizacao.Name = "layoutViewField_coldata_atualizacao"
        Me.layoutViewField_coldata_atualizacao.Size = New System.Drawing.Size(178, 24)
        Me.layoutViewField_coldata_atualizacao.TextSize = New System.Drawing.Size(79, 13)
        Me.layoutViewField_coldata_atualizacao.TextToControlDistance = 1
        '
        'LayoutViewColumn1
        '
        Me.LayoutViewColumn1.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.LayoutViewColumn1.Name = "LayoutViewColumn1"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 133
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 869)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(202, 24)
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(58, 13)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 1
        '
        'item0
        '
        Me.item0.CustomizationFormText = "Dados"
        Me.item0.Location = New System.Drawing.Point(0, 0)
        Me.item0.Name = "item0"
        Me.item0.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.item0.Size = New System.Drawing.Size(179, 915)
        Me.item0.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.item0.Text = "Dados"
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Group1, Me.Group2, Me.Group3, Me.layoutViewField_colcodigo, Me.layoutViewField_colnome, Me.layoutViewField_sobrenome, Me.layoutViewField_colfuncao, Me.Group4, Me.Group5, Me.layoutViewField_colperfil, Me.layoutViewField_colsetor_trabalho, Me.layoutViewField_coldata_nascimento, Me.layoutViewField_LayoutViewColumn1})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 1
        Me.LayoutViewCard1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'Group1
        '
        Me.Group1.CustomizationFormText = "Endereço"
        Me.Group1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colcep, Me.layoutViewField_colendereco, Me.layoutViewField_colcomplemento, Me.layoutViewField_colreferencia, Me.layoutViewField_colbairro, Me.layoutViewField_colcidade, Me.layoutViewField_colestado})
        Me.Group1.Location = New System.Drawing.Point(0, 154)
        Me.Group1.Name = "Group1"
        Me.Group1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.Group1.Size = New System.Drawing.Size(202, 177)
        Me.Group1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Group1.Text = "Endereço"
        '
        'Group2
        '
        Me.Group2.CustomizationFormText = "Contato"
        Me.Group2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colemail, Me.layoutViewField_coltelfixo, Me.layoutViewField_colcelular, Me.layoutViewField_colramal})
        Me.Group2.Location = New System.Drawing.Point(0, 331)
        Me.Group2.Name = "Group2"
        Me.Group2.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.Group2.Size = New System.Drawing.Size(202, 111)
        Me.Group2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Group2.Text = "Contato"
        '
        'Group3
        '
        Me.Group3.CustomizationFormText = "Documentos"
        Me.Group3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colcpf, Me.layoutViewField_colrg, Me.layoutViewField_colcarteira})
        Me.Group3.Location = New System.Drawing.Point(0, 442)
        Me.Group3.Name = "Group3"
        Me.Group3.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.Group3.Size = New System.Drawing.Size(202, 89)
        Me.Group3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Group3.Text = "Documentos"
        '
        'Group4
        '
        Me.Group4.CustomizationFormText = "Financeiro"
        Me.Group4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colplano1, Me.layoutViewField_colplano2, Me.layoutViewField_colplano3, Me.layoutViewField_colplano4, Me.layoutViewField_colsalario, Me.layoutViewField_colpontos, Me.layoutViewField_colorcamento_comissao})
        Me.Group4.Location = New System.Drawing.Point(0, 664)
        Me.Group4.Name = "Group4"
        Me.Group4.Size = New System.Drawing.Size(202, 205)
        Me.Group4.Text = "Financeiro"
        '
        'Group5
        '
        Me.Group5.CustomizationFormText = "Histórico"
        Me.Group5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colnome_operador, Me.layoutViewField_coladmissao, Me.layoutViewField_coldata_cadastro, Me.layoutViewField_coldata_atualizacao})
        Me.Group5.Location = New System.Drawing.Point(0, 531)
        Me.Group5.Name = "Group5"
        Me.Group5.Size = New System.Drawing.Size(202, 133)
        Me.Group5.Text = "Histórico"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem15, Me.BarLargeButtonItem1, Me.BarLargeButtonItem2})
        Me.BarManager1.MaxItemId = 5
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarLargeButtonItem2, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Tools"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Imprimir"
        Me.BarLargeButtonItem1.Glyph = CType(resources.GetObject("BarLargeButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarLargeButtonItem1.Id = 3
        Me.BarLargeButtonItem1.LargeGlyph = CType(resources.GetObject("BarLargeButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = "Sair"
        Me.BarLargeButtonItem2.Glyph = CType(resources.GetObject("BarLargeButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarLargeButtonItem2.Id = 4
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1290, 65)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 594)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1290, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 65)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 529)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1290, 65)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 529)
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Imprimir"
        Me.BarButtonItem15.Glyph = CType(resources.GetObject("BarButtonItem15.Glyph"), System.Drawing.Image)
        Me.BarButtonItem15.Id = 0
        Me.BarButtonItem15.LargeGlyph = CType(resources.GetObject("BarButtonItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        ToolTipTitleItem4.Text = "Imprimir"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Imprimir"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Imprimir"
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        Me.BarButtonItem15.SuperTip = SuperToolTip1
        '
        'frm_relatorio_operadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1290, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.KeyPreview = True
        Me.Name = "frm_relatorio_operadores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatótio de Operadores Cadastrados"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colnome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_sobrenome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colendereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcomplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colreferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colbairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colestado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_coltelfixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcelular, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colcarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colfuncao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colsalario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colperfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_coldata_nascimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_coladmissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colnome_operador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_coldata_cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colsetor_trabalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colpontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colorcamento_comissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colramal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colplano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colplano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colplano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colplano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_coldata_atualizacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
