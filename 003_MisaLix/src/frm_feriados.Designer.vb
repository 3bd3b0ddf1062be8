<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_feriados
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_feriados))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemInformacao = New DevExpress.XtraBars.BarStaticItem()
        Me.rPageOperacoes = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.layoutControlFeriados = New DevExpress.XtraLayout.LayoutControl()
        Me.gpControlListaFeriados = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlListaFeriados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewListaFeriados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gpControlCampos = New DevExpress.XtraEditors.GroupControl()
        Me.txtIdFeriado = New DevExpress.XtraEditors.TextEdit()
        Me.cboMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAdicionaFeriado = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMes = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.lblDia = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoFeriado = New DevExpress.XtraEditors.TextEdit()
        Me.txtDia = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemCampos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemLista = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlFeriados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlFeriados.SuspendLayout()
        CType(Me.gpControlListaFeriados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpControlListaFeriados.SuspendLayout()
        CType(Me.grdControlListaFeriados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewListaFeriados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpControlCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpControlCampos.SuspendLayout()
        CType(Me.txtIdFeriado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoFeriado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bsItemGw, Me.btnNovo, Me.btnExcluir, Me.btnImprimir, Me.btnVoltar, Me.btnGravar, Me.bsItemInformacao, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rPageOperacoes})
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(586, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 1
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        ToolTipTitleItem8.Text = "Novo"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Esse botão tem a função de limpar todos os campos do formulário para que possa re" & _
    "ceber novas informações."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem8)
        SuperToolTip1.Items.Add(ToolTipItem8)
        SuperToolTip1.Items.Add(ToolTipTitleItem12)
        Me.btnNovo.SuperTip = SuperToolTip1
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        ToolTipTitleItem9.Text = "Excluir"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Tem como objetivo excluir o item que esta carregado nos campos no momento assim d" & _
    "eixando ele não mais ativo parao usúario."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem9)
        SuperToolTip2.Items.Add(ToolTipItem9)
        SuperToolTip2.Items.Add(ToolTipTitleItem10)
        Me.btnExcluir.SuperTip = SuperToolTip2
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        ToolTipTitleItem11.Text = "Imprimir"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Imprimi a lista de feriados do formulário atual."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem11)
        SuperToolTip3.Items.Add(ToolTipItem10)
        SuperToolTip3.Items.Add(ToolTipTitleItem13)
        Me.btnImprimir.SuperTip = SuperToolTip3
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar  (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.GlyphDisabled = CType(resources.GetObject("btnVoltar.GlyphDisabled"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        ToolTipTitleItem14.Text = "Voltar"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Fecha o formulário atual."
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem14)
        SuperToolTip4.Items.Add(ToolTipItem11)
        SuperToolTip4.Items.Add(ToolTipTitleItem1)
        Me.btnVoltar.SuperTip = SuperToolTip4
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 6
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        ToolTipTitleItem2.Text = "Gravar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Esse botão tem a função de gravar oque esta no campo dos formulário."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Gw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip5.Items.Add(ToolTipTitleItem2)
        SuperToolTip5.Items.Add(ToolTipItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem3)
        Me.btnGravar.SuperTip = SuperToolTip5
        '
        'bsItemInformacao
        '
        Me.bsItemInformacao.Caption = "| Del = exclui o item selecionado na lista."
        Me.bsItemInformacao.Id = 7
        Me.bsItemInformacao.Name = "bsItemInformacao"
        Me.bsItemInformacao.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rPageOperacoes
        '
        Me.rPageOperacoes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupNovo, Me.rpGroupGravar, Me.rpGroupExcluir, Me.rpGroupImprimir, Me.rpGroupVoltar})
        Me.rPageOperacoes.Name = "rPageOperacoes"
        Me.rPageOperacoes.Text = "Operações"
        '
        'rpGroupNovo
        '
        Me.rpGroupNovo.AllowTextClipping = False
        Me.rpGroupNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpGroupNovo.Name = "rpGroupNovo"
        Me.rpGroupNovo.ShowCaptionButton = False
        '
        'rpGroupGravar
        '
        Me.rpGroupGravar.AllowTextClipping = False
        Me.rpGroupGravar.ItemLinks.Add(Me.btnGravar)
        Me.rpGroupGravar.Name = "rpGroupGravar"
        Me.rpGroupGravar.ShowCaptionButton = False
        '
        'rpGroupExcluir
        '
        Me.rpGroupExcluir.AllowTextClipping = False
        Me.rpGroupExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpGroupExcluir.Name = "rpGroupExcluir"
        Me.rpGroupExcluir.ShowCaptionButton = False
        '
        'rpGroupImprimir
        '
        Me.rpGroupImprimir.AllowTextClipping = False
        Me.rpGroupImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpGroupImprimir.Name = "rpGroupImprimir"
        Me.rpGroupImprimir.ShowCaptionButton = False
        '
        'rpGroupVoltar
        '
        Me.rpGroupVoltar.AllowTextClipping = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemInformacao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 488)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(586, 25)
        '
        'layoutControlFeriados
        '
        Me.layoutControlFeriados.Controls.Add(Me.gpControlListaFeriados)
        Me.layoutControlFeriados.Controls.Add(Me.gpControlCampos)
        Me.layoutControlFeriados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlFeriados.Location = New System.Drawing.Point(0, 115)
        Me.layoutControlFeriados.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutControlFeriados.Name = "layoutControlFeriados"
        Me.layoutControlFeriados.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(422, 290, 250, 350)
        Me.layoutControlFeriados.OptionsFocus.EnableAutoTabOrder = False
        Me.layoutControlFeriados.Root = Me.LayoutControlGroup1
        Me.layoutControlFeriados.Size = New System.Drawing.Size(586, 373)
        Me.layoutControlFeriados.TabIndex = 2
        Me.layoutControlFeriados.Text = "layoutControlFeriados"
        '
        'gpControlListaFeriados
        '
        Me.gpControlListaFeriados.Controls.Add(Me.grdControlListaFeriados)
        Me.gpControlListaFeriados.Location = New System.Drawing.Point(2, 56)
        Me.gpControlListaFeriados.Name = "gpControlListaFeriados"
        Me.gpControlListaFeriados.Size = New System.Drawing.Size(582, 315)
        Me.gpControlListaFeriados.TabIndex = 5
        Me.gpControlListaFeriados.Text = "Lista de Feriados"
        '
        'grdControlListaFeriados
        '
        Me.grdControlListaFeriados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlListaFeriados.Location = New System.Drawing.Point(2, 21)
        Me.grdControlListaFeriados.MainView = Me.grdViewListaFeriados
        Me.grdControlListaFeriados.MenuManager = Me.RibbonControl1
        Me.grdControlListaFeriados.Name = "grdControlListaFeriados"
        Me.grdControlListaFeriados.Size = New System.Drawing.Size(578, 292)
        Me.grdControlListaFeriados.TabIndex = 6
        Me.grdControlListaFeriados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListaFeriados})
        '
        'grdViewListaFeriados
        '
        Me.grdViewListaFeriados.GridControl = Me.grdControlListaFeriados
        Me.grdViewListaFeriados.Name = "grdViewListaFeriados"
        Me.grdViewListaFeriados.OptionsView.ShowGroupPanel = False
        '
        'gpControlCampos
        '
        Me.gpControlCampos.Controls.Add(Me.txtIdFeriado)
        Me.gpControlCampos.Controls.Add(Me.cboMes)
        Me.gpControlCampos.Controls.Add(Me.btnAdicionaFeriado)
        Me.gpControlCampos.Controls.Add(Me.lblMes)
        Me.gpControlCampos.Controls.Add(Me.lblDescricao)
        Me.gpControlCampos.Controls.Add(Me.lblDia)
        Me.gpControlCampos.Controls.Add(Me.txtDescricaoFeriado)
        Me.gpControlCampos.Controls.Add(Me.txtDia)
        Me.gpControlCampos.Location = New System.Drawing.Point(2, 2)
        Me.gpControlCampos.MinimumSize = New System.Drawing.Size(562, 47)
        Me.gpControlCampos.Name = "gpControlCampos"
        Me.gpControlCampos.ShowCaption = False
        Me.gpControlCampos.Size = New System.Drawing.Size(582, 50)
        Me.gpControlCampos.TabIndex = 0
        Me.gpControlCampos.Text = "Campos"
        '
        'txtIdFeriado
        '
        Me.txtIdFeriado.Location = New System.Drawing.Point(218, 2)
        Me.txtIdFeriado.MenuManager = Me.RibbonControl1
        Me.txtIdFeriado.Name = "txtIdFeriado"
        Me.txtIdFeriado.Size = New System.Drawing.Size(29, 20)
        Me.txtIdFeriado.TabIndex = 29
        Me.txtIdFeriado.Visible = False
        '
        'cboMes
        '
        Me.cboMes.EditValue = ""
        Me.cboMes.EnterMoveNextControl = True
        Me.cboMes.Location = New System.Drawing.Point(38, 21)
        Me.cboMes.MenuManager = Me.RibbonControl1
        Me.cboMes.Name = "cboMes"
        Me.cboMes.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMes.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboMes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMes.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboMes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboMes.Size = New System.Drawing.Size(103, 20)
        Me.cboMes.TabIndex = 2
        '
        'btnAdicionaFeriado
        '
        Me.btnAdicionaFeriado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionaFeriado.Appearance.Options.UseFont = True
        Me.btnAdicionaFeriado.Image = CType(resources.GetObject("btnAdicionaFeriado.Image"), System.Drawing.Image)
        Me.btnAdicionaFeriado.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionaFeriado.Location = New System.Drawing.Point(522, 18)
        Me.btnAdicionaFeriado.Name = "btnAdicionaFeriado"
        Me.btnAdicionaFeriado.Size = New System.Drawing.Size(34, 23)
        Me.btnAdicionaFeriado.TabIndex = 4
        '
        'lblMes
        '
        Me.lblMes.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMes.Location = New System.Drawing.Point(38, 5)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(23, 13)
        Me.lblMes.TabIndex = 5
        Me.lblMes.Text = "Mês"
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Location = New System.Drawing.Point(144, 5)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(65, 13)
        Me.lblDescricao.TabIndex = 4
        Me.lblDescricao.Text = "Descrição *"
        '
        'lblDia
        '
        Me.lblDia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDia.Location = New System.Drawing.Point(5, 5)
        Me.lblDia.Name = "lblDia"
        Me.lblDia.Size = New System.Drawing.Size(28, 13)
        Me.lblDia.TabIndex = 3
        Me.lblDia.Text = "Dia *"
        '
        'txtDescricaoFeriado
        '
        Me.txtDescricaoFeriado.Location = New System.Drawing.Point(144, 21)
        Me.txtDescricaoFeriado.MenuManager = Me.RibbonControl1
        Me.txtDescricaoFeriado.Name = "txtDescricaoFeriado"
        Me.txtDescricaoFeriado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoFeriado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoFeriado.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoFeriado.Properties.MaxLength = 100
        Me.txtDescricaoFeriado.Size = New System.Drawing.Size(372, 20)
        Me.txtDescricaoFeriado.TabIndex = 3
        '
        'txtDia
        '
        Me.txtDia.EditValue = ""
        Me.txtDia.EnterMoveNextControl = True
        Me.txtDia.Location = New System.Drawing.Point(5, 21)
        Me.txtDia.MenuManager = Me.RibbonControl1
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDia.Properties.MaxLength = 2
        Me.txtDia.Size = New System.Drawing.Size(30, 20)
        Me.txtDia.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemCampos, Me.layoutControlItemLista})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(586, 373)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layoutControlItemCampos
        '
        Me.layoutControlItemCampos.Control = Me.gpControlCampos
        Me.layoutControlItemCampos.CustomizationFormText = "layoutControlItemCampos"
        Me.layoutControlItemCampos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemCampos.Name = "layoutControlItemCampos"
        Me.layoutControlItemCampos.Size = New System.Drawing.Size(586, 54)
        Me.layoutControlItemCampos.Text = "layoutControlItemCampos"
        Me.layoutControlItemCampos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemCampos.TextToControlDistance = 0
        Me.layoutControlItemCampos.TextVisible = False
        '
        'layoutControlItemLista
        '
        Me.layoutControlItemLista.Control = Me.gpControlListaFeriados
        Me.layoutControlItemLista.CustomizationFormText = "layoutControlItemLista"
        Me.layoutControlItemLista.Location = New System.Drawing.Point(0, 54)
        Me.layoutControlItemLista.Name = "layoutControlItemLista"
        Me.layoutControlItemLista.Size = New System.Drawing.Size(586, 319)
        Me.layoutControlItemLista.Text = "layoutControlItemLista"
        Me.layoutControlItemLista.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLista.TextToControlDistance = 0
        Me.layoutControlItemLista.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_feriados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 513)
        Me.Controls.Add(Me.layoutControlFeriados)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_feriados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Feriados"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlFeriados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlFeriados.ResumeLayout(False)
        CType(Me.gpControlListaFeriados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpControlListaFeriados.ResumeLayout(False)
        CType(Me.grdControlListaFeriados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewListaFeriados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpControlCampos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpControlCampos.ResumeLayout(False)
        Me.gpControlCampos.PerformLayout()
        CType(Me.txtIdFeriado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoFeriado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemCampos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rPageOperacoes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents layoutControlFeriados As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents gpControlListaFeriados As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlListaFeriados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewListaFeriados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gpControlCampos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemCampos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemLista As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoFeriado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnAdicionaFeriado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIdFeriado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bsItemInformacao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

End Class
