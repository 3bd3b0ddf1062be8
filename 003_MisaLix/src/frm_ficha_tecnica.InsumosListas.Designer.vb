Partial Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'layoutControlItembtnGravarInsumos
        '
        Me.layoutControlItembtnGravarInsumos.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.layoutControlItembtnGravarInsumos.CustomizationFormText = "layoutControlItembtnGravarInsumos"
        Me.layoutControlItembtnGravarInsumos.Location = New System.Drawing.Point(965, 0)
        Me.layoutControlItembtnGravarInsumos.MaxSize = New System.Drawing.Size(30, 26)
        Me.layoutControlItembtnGravarInsumos.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItembtnGravarInsumos.Name = "layoutControlItembtnGravarInsumos"
        Me.layoutControlItembtnGravarInsumos.Size = New System.Drawing.Size(25, 43)
        Me.layoutControlItembtnGravarInsumos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnGravarInsumos.Text = "GravarInsumos"
        Me.layoutControlItembtnGravarInsumos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItembtnGravarInsumos.TextToControlDistance = 0
        Me.layoutControlItembtnGravarInsumos.TextVisible = False
        '
        'layoutControlItemlblQtdProdutoInsumo
        '
        Me.layoutControlItemlblQtdProdutoInsumo.Control = Me.lblQtdProdutoInsumo
        Me.layoutControlItemlblQtdProdutoInsumo.CustomizationFormText = "layoutControlItemlblQtdProdutoInsumo"
        Me.layoutControlItemlblQtdProdutoInsumo.Location = New System.Drawing.Point(924, 0)
        Me.layoutControlItemlblQtdProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblQtdProdutoInsumo.Name = "layoutControlItemlblQtdProdutoInsumo"
        Me.layoutControlItemlblQtdProdutoInsumo.Size = New System.Drawing.Size(41, 18)
        Me.layoutControlItemlblQtdProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblQtdProdutoInsumo.Text = "layoutControlItemlblQtdProdutoInsumo"
        Me.layoutControlItemlblQtdProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblQtdProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblQtdProdutoInsumo.TextVisible = False
        Me.layoutControlItemlblQtdProdutoInsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemlblCodigoProdutoInsumo
        '
        Me.layoutControlItemlblCodigoProdutoInsumo.Control = Me.lblCodigoProdutoInsumo
        Me.layoutControlItemlblCodigoProdutoInsumo.CustomizationFormText = "lblCodigoProdutoInsumo"
        Me.layoutControlItemlblCodigoProdutoInsumo.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemlblCodigoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblCodigoProdutoInsumo.Name = "layoutControlItemlblCodigoProdutoInsumo"
        Me.layoutControlItemlblCodigoProdutoInsumo.Size = New System.Drawing.Size(50, 19)
        Me.layoutControlItemlblCodigoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblCodigoProdutoInsumo.Text = "lblCodigoProdutoInsumo"
        Me.layoutControlItemlblCodigoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblCodigoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblCodigoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemRendimentoLiquido
        '
        Me.layoutControlItemRendimentoLiquido.Control = Me.lblRendimentoLiquido
        Me.layoutControlItemRendimentoLiquido.CustomizationFormText = "Rendimento Liquido"
        Me.layoutControlItemRendimentoLiquido.Location = New System.Drawing.Point(874, 0)
        Me.layoutControlItemRendimentoLiquido.MaxSize = New System.Drawing.Size(74, 20)
        Me.layoutControlItemRendimentoLiquido.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemRendimentoLiquido.Name = "layoutControlItemRendimentoLiquido"
        Me.layoutControlItemRendimentoLiquido.Size = New System.Drawing.Size(50, 18)
        Me.layoutControlItemRendimentoLiquido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemRendimentoLiquido.Text = "Rendimento Liquido"
        Me.layoutControlItemRendimentoLiquido.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemRendimentoLiquido.TextToControlDistance = 0
        Me.layoutControlItemRendimentoLiquido.TextVisible = False
        '
        'layoutControlItemOpcaoPerda
        '
        Me.layoutControlItemOpcaoPerda.Control = Me.lblOpcaoPerca
        Me.layoutControlItemOpcaoPerda.CustomizationFormText = "layoutControlItemOpcaoPerda"
        Me.layoutControlItemOpcaoPerda.Location = New System.Drawing.Point(736, 0)
        Me.layoutControlItemOpcaoPerda.MaxSize = New System.Drawing.Size(124, 20)
        Me.layoutControlItemOpcaoPerda.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemOpcaoPerda.Name = "layoutControlItemOpcaoPerda"
        Me.layoutControlItemOpcaoPerda.Size = New System.Drawing.Size(77, 14)
        Me.layoutControlItemOpcaoPerda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemOpcaoPerda.Text = "layoutControlItemOpcaoPerda"
        Me.layoutControlItemOpcaoPerda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemOpcaoPerda.TextToControlDistance = 0
        Me.layoutControlItemOpcaoPerda.TextVisible = False
        '
        'layoutControlItemLblRendimentoBruto
        '
        Me.layoutControlItemLblRendimentoBruto.Control = Me.LblRendimentoBruto
        Me.layoutControlItemLblRendimentoBruto.CustomizationFormText = "layoutControlItemLblRendimentoBruto"
        Me.layoutControlItemLblRendimentoBruto.Location = New System.Drawing.Point(679, 0)
        Me.layoutControlItemLblRendimentoBruto.MaxSize = New System.Drawing.Size(74, 20)
        Me.layoutControlItemLblRendimentoBruto.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblRendimentoBruto.Name = "layoutControlItemLblRendimentoBruto"
        Me.layoutControlItemLblRendimentoBruto.Size = New System.Drawing.Size(57, 19)
        Me.layoutControlItemLblRendimentoBruto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblRendimentoBruto.Text = "Rendimento Bruto"
        Me.layoutControlItemLblRendimentoBruto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblRendimentoBruto.TextToControlDistance = 0
        Me.layoutControlItemLblRendimentoBruto.TextVisible = False
        '
        'layoutControlItemtxtRendimentoBruto
        '
        Me.layoutControlItemtxtRendimentoBruto.Control = Me.txtRendimentoBruto
        Me.layoutControlItemtxtRendimentoBruto.CustomizationFormText = "Rendimento Bruto"
        Me.layoutControlItemtxtRendimentoBruto.Location = New System.Drawing.Point(679, 19)
        Me.layoutControlItemtxtRendimentoBruto.MaxSize = New System.Drawing.Size(74, 27)
        Me.layoutControlItemtxtRendimentoBruto.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtRendimentoBruto.Name = "layoutControlItemtxtRendimentoBruto"
        Me.layoutControlItemtxtRendimentoBruto.Size = New System.Drawing.Size(57, 24)
        Me.layoutControlItemtxtRendimentoBruto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtRendimentoBruto.Text = "Rendimento Bruto"
        Me.layoutControlItemtxtRendimentoBruto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtRendimentoBruto.TextToControlDistance = 0
        Me.layoutControlItemtxtRendimentoBruto.TextVisible = False
        '
        'layoutControlItemrdGroupOpcaoPerca
        '
        Me.layoutControlItemrdGroupOpcaoPerca.Control = Me.rdGroupOpcaoPerca
        Me.layoutControlItemrdGroupOpcaoPerca.CustomizationFormText = "Opção Perca"
        Me.layoutControlItemrdGroupOpcaoPerca.Location = New System.Drawing.Point(736, 14)
        Me.layoutControlItemrdGroupOpcaoPerca.Name = "layoutControlItemrdGroupOpcaoPerca"
        Me.layoutControlItemrdGroupOpcaoPerca.Size = New System.Drawing.Size(77, 29)
        Me.layoutControlItemrdGroupOpcaoPerca.Text = "Opção Perca"
        Me.layoutControlItemrdGroupOpcaoPerca.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemrdGroupOpcaoPerca.TextToControlDistance = 0
        Me.layoutControlItemrdGroupOpcaoPerca.TextVisible = False
        '
        'layoutControlItemtxtQtdProdutoInsumo
        '
        Me.layoutControlItemtxtQtdProdutoInsumo.Control = Me.txtQtdInsumo
        Me.layoutControlItemtxtQtdProdutoInsumo.CustomizationFormText = "txtQtdProdutoInsumo"
        Me.layoutControlItemtxtQtdProdutoInsumo.Location = New System.Drawing.Point(924, 18)
        Me.layoutControlItemtxtQtdProdutoInsumo.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemtxtQtdProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtQtdProdutoInsumo.Name = "layoutControlItemtxtQtdProdutoInsumo"
        Me.layoutControlItemtxtQtdProdutoInsumo.Size = New System.Drawing.Size(41, 25)
        Me.layoutControlItemtxtQtdProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQtdProdutoInsumo.Text = "txtQtdProdutoInsumo"
        Me.layoutControlItemtxtQtdProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtQtdProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtQtdProdutoInsumo.TextVisible = False
        Me.layoutControlItemtxtQtdProdutoInsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemtxtRendimentoLiquido
        '
        Me.layoutControlItemtxtRendimentoLiquido.Control = Me.txtRendimentoLiquido
        Me.layoutControlItemtxtRendimentoLiquido.CustomizationFormText = "layoutControlItemtxtRendimentoLiquido"
        Me.layoutControlItemtxtRendimentoLiquido.Location = New System.Drawing.Point(874, 18)
        Me.layoutControlItemtxtRendimentoLiquido.MaxSize = New System.Drawing.Size(74, 27)
        Me.layoutControlItemtxtRendimentoLiquido.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtRendimentoLiquido.Name = "layoutControlItemtxtRendimentoLiquido"
        Me.layoutControlItemtxtRendimentoLiquido.Size = New System.Drawing.Size(50, 25)
        Me.layoutControlItemtxtRendimentoLiquido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtRendimentoLiquido.Text = "Rendimento Liquido"
        Me.layoutControlItemtxtRendimentoLiquido.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtRendimentoLiquido.TextToControlDistance = 0
        Me.layoutControlItemtxtRendimentoLiquido.TextVisible = False
        '
        'layoutControlItemtxtUnidadeVendaProdutoInsumo
        '
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.Control = Me.txtUnidadeVendaInsumo
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.CustomizationFormText = "txtUnidadeVendaProdutoInsumo"
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.Location = New System.Drawing.Point(617, 19)
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.MaxSize = New System.Drawing.Size(74, 0)
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.Name = "layoutControlItemtxtUnidadeVendaProdutoInsumo"
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.Size = New System.Drawing.Size(62, 24)
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.Text = "txtUnidadeVendaProdutoInsumo"
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtUnidadeVendaProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtValorUnitarioProdutoInsumo
        '
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.Control = Me.txtValorUnitarioInsumo
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.CustomizationFormText = "txtValorUnitarioProdutoInsumo"
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.Location = New System.Drawing.Point(556, 19)
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.MaxSize = New System.Drawing.Size(79, 0)
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.Name = "layoutControlItemtxtValorUnitarioProdutoInsumo"
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.Size = New System.Drawing.Size(61, 24)
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.Text = "txtValorUnitarioProdutoInsumo"
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtValorUnitarioProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtFatorProdutoInsumo
        '
        Me.layoutControlItemtxtFatorProdutoInsumo.Control = Me.txtFatorInsumo
        Me.layoutControlItemtxtFatorProdutoInsumo.CustomizationFormText = "txtFatorProdutoInsumo"
        Me.layoutControlItemtxtFatorProdutoInsumo.Location = New System.Drawing.Point(516, 19)
        Me.layoutControlItemtxtFatorProdutoInsumo.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemtxtFatorProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtFatorProdutoInsumo.Name = "layoutControlItemtxtFatorProdutoInsumo"
        Me.layoutControlItemtxtFatorProdutoInsumo.Size = New System.Drawing.Size(40, 24)
        Me.layoutControlItemtxtFatorProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtFatorProdutoInsumo.Text = "txtFatorProdutoInsumo"
        Me.layoutControlItemtxtFatorProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtFatorProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtFatorProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtPrecoCompraProdutoInsumo
        '
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.Control = Me.txtPrecoCompraInsumo
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.CustomizationFormText = "txtPrecoCompraProdutoInsumo"
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.Location = New System.Drawing.Point(444, 19)
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.MaxSize = New System.Drawing.Size(79, 0)
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.Name = "layoutControlItemtxtPrecoCompraProdutoInsumo"
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.Size = New System.Drawing.Size(72, 24)
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.Text = "txtPrecoCompraProdutoInsumo"
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtPrecoCompraProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtUnidCompraProdutoInsumo
        '
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.Control = Me.txtUnidadeCompraInsumo
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.CustomizationFormText = "txtUnidCompraProdutoInsumo"
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.Location = New System.Drawing.Point(370, 19)
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.MaxSize = New System.Drawing.Size(74, 0)
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.Name = "layoutControlItemtxtUnidCompraProdutoInsumo"
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.Size = New System.Drawing.Size(74, 24)
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.Text = "txtUnidCompraProdutoInsumo"
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtUnidCompraProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtSubGrupoProdutoInsumo
        '
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.Control = Me.txtSubGrupoInsumo
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.CustomizationFormText = "txtSubGrupoProdutoInsumo"
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.Location = New System.Drawing.Point(285, 19)
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.MaxSize = New System.Drawing.Size(154, 0)
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.Name = "layoutControlItemtxtSubGrupoProdutoInsumo"
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.Size = New System.Drawing.Size(85, 24)
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.Text = "txtSubGrupoProdutoInsumo"
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtSubGrupoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtGrupoProdutoInsumo
        '
        Me.layoutControlItemtxtGrupoProdutoInsumo.Control = Me.txtGrupoInsumo
        Me.layoutControlItemtxtGrupoProdutoInsumo.CustomizationFormText = "txtGrupoProdutoInsumo"
        Me.layoutControlItemtxtGrupoProdutoInsumo.Location = New System.Drawing.Point(218, 19)
        Me.layoutControlItemtxtGrupoProdutoInsumo.MaxSize = New System.Drawing.Size(154, 0)
        Me.layoutControlItemtxtGrupoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtGrupoProdutoInsumo.Name = "layoutControlItemtxtGrupoProdutoInsumo"
        Me.layoutControlItemtxtGrupoProdutoInsumo.Size = New System.Drawing.Size(67, 24)
        Me.layoutControlItemtxtGrupoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtGrupoProdutoInsumo.Text = "txtGrupoProdutoInsumo"
        Me.layoutControlItemtxtGrupoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtGrupoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtGrupoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtDescricaoProdutoInsumo
        '
        Me.layoutControlItemtxtDescricaoProdutoInsumo.Control = Me.txtDescricaoInsumo
        Me.layoutControlItemtxtDescricaoProdutoInsumo.CustomizationFormText = "txtDescricaoProdutoInsumo"
        Me.layoutControlItemtxtDescricaoProdutoInsumo.Location = New System.Drawing.Point(50, 19)
        Me.layoutControlItemtxtDescricaoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtDescricaoProdutoInsumo.Name = "layoutControlItemtxtDescricaoProdutoInsumo"
        Me.layoutControlItemtxtDescricaoProdutoInsumo.Size = New System.Drawing.Size(168, 24)
        Me.layoutControlItemtxtDescricaoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDescricaoProdutoInsumo.Text = "txtDescricaoProdutoInsumo"
        Me.layoutControlItemtxtDescricaoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtDescricaoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtDescricaoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemtxtCodigoProdutoInsumo
        '
        Me.layoutControlItemtxtCodigoProdutoInsumo.Control = Me.txtCodigoProdutoInsumo
        Me.layoutControlItemtxtCodigoProdutoInsumo.CustomizationFormText = "txtCodigoProdutoInsumo"
        Me.layoutControlItemtxtCodigoProdutoInsumo.Location = New System.Drawing.Point(0, 19)
        Me.layoutControlItemtxtCodigoProdutoInsumo.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemtxtCodigoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtCodigoProdutoInsumo.Name = "layoutControlItemtxtCodigoProdutoInsumo"
        Me.layoutControlItemtxtCodigoProdutoInsumo.Size = New System.Drawing.Size(50, 24)
        Me.layoutControlItemtxtCodigoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoProdutoInsumo.Text = "txtCodigoProdutoInsumo"
        Me.layoutControlItemtxtCodigoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemLblValorPerca
        '
        Me.layoutControlItemLblValorPerca.Control = Me.lblValorPerca
        Me.layoutControlItemLblValorPerca.CustomizationFormText = "layoutControlItemLblValorPerca"
        Me.layoutControlItemLblValorPerca.Location = New System.Drawing.Point(813, 0)
        Me.layoutControlItemLblValorPerca.MaxSize = New System.Drawing.Size(74, 20)
        Me.layoutControlItemLblValorPerca.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblValorPerca.Name = "layoutControlItemLblValorPerca"
        Me.layoutControlItemLblValorPerca.Size = New System.Drawing.Size(61, 18)
        Me.layoutControlItemLblValorPerca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblValorPerca.Text = "layoutControlItemLblValorPerca"
        Me.layoutControlItemLblValorPerca.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblValorPerca.TextToControlDistance = 0
        Me.layoutControlItemLblValorPerca.TextVisible = False
        '
        'layoutControlItemtxtValorPerca
        '
        Me.layoutControlItemtxtValorPerca.Control = Me.txtValorPerca
        Me.layoutControlItemtxtValorPerca.CustomizationFormText = "layoutControlItemtxtValorPerca"
        Me.layoutControlItemtxtValorPerca.Location = New System.Drawing.Point(813, 18)
        Me.layoutControlItemtxtValorPerca.MaxSize = New System.Drawing.Size(74, 27)
        Me.layoutControlItemtxtValorPerca.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtValorPerca.Name = "layoutControlItemtxtValorPerca"
        Me.layoutControlItemtxtValorPerca.Size = New System.Drawing.Size(61, 25)
        Me.layoutControlItemtxtValorPerca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtValorPerca.Text = "layoutControlItemtxtValorPerca"
        Me.layoutControlItemtxtValorPerca.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtValorPerca.TextToControlDistance = 0
        Me.layoutControlItemtxtValorPerca.TextVisible = False
        '
        'layoutControlItemlblRendimentoProdutoMaster
        '
        Me.layoutControlItemlblRendimentoProdutoMaster.Control = Me.lblRendimentoProdutoMaster
        Me.layoutControlItemlblRendimentoProdutoMaster.CustomizationFormText = "layoutControlItemlblRendimentoProdutoMaster"
        Me.layoutControlItemlblRendimentoProdutoMaster.Location = New System.Drawing.Point(896, 0)
        Me.layoutControlItemlblRendimentoProdutoMaster.Name = "layoutControlItemlblRendimentoProdutoMaster"
        Me.layoutControlItemlblRendimentoProdutoMaster.Size = New System.Drawing.Size(100, 17)
        Me.layoutControlItemlblRendimentoProdutoMaster.Text = "layoutControlItemlblRendimentoProdutoMaster"
        Me.layoutControlItemlblRendimentoProdutoMaster.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblRendimentoProdutoMaster.TextToControlDistance = 0
        Me.layoutControlItemlblRendimentoProdutoMaster.TextVisible = False
        '
        'layoutControlItemtxtRendimentoReceita
        '
        Me.layoutControlItemtxtRendimentoReceita.Control = Me.txtRendimentoReceita
        Me.layoutControlItemtxtRendimentoReceita.CustomizationFormText = "layoutControlItemtxtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.Location = New System.Drawing.Point(907, 17)
        Me.layoutControlItemtxtRendimentoReceita.Name = "layoutControlItemtxtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.Size = New System.Drawing.Size(89, 24)
        Me.layoutControlItemtxtRendimentoReceita.Text = "layoutControlItemtxtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtRendimentoReceita.TextToControlDistance = 0
        Me.layoutControlItemtxtRendimentoReceita.TextVisible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'TabControlFichaTecnica
        '
        Me.TabControlFichaTecnica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlFichaTecnica.Location = New System.Drawing.Point(0, 115)
        Me.TabControlFichaTecnica.Name = "TabControlFichaTecnica"
        Me.TabControlFichaTecnica.SelectedTabPage = Me.abaFichaTecnica
        Me.TabControlFichaTecnica.Size = New System.Drawing.Size(1008, 590)
        Me.TabControlFichaTecnica.TabIndex = 2
        Me.TabControlFichaTecnica.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.abaFichaTecnica, Me.abaProdutosInsumos})
        '
        'abaFichaTecnica
        '
        Me.abaFichaTecnica.Controls.Add(Me.LayoutControl1)
        Me.abaFichaTecnica.Name = "abaFichaTecnica"
        Me.abaFichaTecnica.Size = New System.Drawing.Size(1002, 562)
        Me.abaFichaTecnica.Text = "Ficha Técnica"
        '
        'abaProdutosInsumos
        '
        Me.abaProdutosInsumos.Controls.Add(Me.LayoutControl2)
        Me.abaProdutosInsumos.Margin = New System.Windows.Forms.Padding(2)
        Me.abaProdutosInsumos.Name = "abaProdutosInsumos"
        Me.abaProdutosInsumos.ScrollBarSmallChange = 2
        Me.abaProdutosInsumos.Size = New System.Drawing.Size(1002, 562)
        Me.abaProdutosInsumos.Text = "Fichas Cadastradas"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.GroupControl3)
        Me.LayoutControl2.Controls.Add(Me.GroupControl4)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(125, 298, 250, 350)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.layoutControlGroupListasProdutosInsumos
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 562)
        Me.LayoutControl2.TabIndex = 2
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.grdControlProdutoFichaTecnica)
        Me.GroupControl3.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(998, 336)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Produtos Ficha Tecnica"
        '
        'grdControlProdutoFichaTecnica
        '
        Me.grdControlProdutoFichaTecnica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutoFichaTecnica.Location = New System.Drawing.Point(2, 21)
        Me.grdControlProdutoFichaTecnica.MainView = Me.grdViewProdutoFichaTecnica
        Me.grdControlProdutoFichaTecnica.MenuManager = Me.rbControlFichaTecnica
        Me.grdControlProdutoFichaTecnica.Name = "grdControlProdutoFichaTecnica"
        Me.grdControlProdutoFichaTecnica.Size = New System.Drawing.Size(994, 313)
        Me.grdControlProdutoFichaTecnica.TabIndex = 0
        Me.grdControlProdutoFichaTecnica.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoFichaTecnica})
        '
        'grdViewProdutoFichaTecnica
        '
        Me.grdViewProdutoFichaTecnica.GridControl = Me.grdControlProdutoFichaTecnica
        Me.grdViewProdutoFichaTecnica.Name = "grdViewProdutoFichaTecnica"
        Me.grdViewProdutoFichaTecnica.OptionsView.ShowGroupPanel = False
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.grdControlInsumos)
        Me.GroupControl4.Location = New System.Drawing.Point(2, 342)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(998, 218)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "Produtos de Insumos"
        '
        'grdControlInsumos
        '
        Me.grdControlInsumos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlInsumos.Location = New System.Drawing.Point(2, 21)
        Me.grdControlInsumos.MainView = Me.grdViewInsumos
        Me.grdControlInsumos.MenuManager = Me.rbControlFichaTecnica
        Me.grdControlInsumos.Name = "grdControlInsumos"
        Me.grdControlInsumos.Size = New System.Drawing.Size(994, 195)
        Me.grdControlInsumos.TabIndex = 1
        Me.grdControlInsumos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInsumos})
        '
        'grdViewInsumos
        '
        Me.grdViewInsumos.GridControl = Me.grdControlInsumos
        Me.grdViewInsumos.Name = "grdViewInsumos"
        Me.grdViewInsumos.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupListasProdutosInsumos
        '
        Me.layoutControlGroupListasProdutosInsumos.CustomizationFormText = "layoutControlGroupListasProdutosInsumos"
        Me.layoutControlGroupListasProdutosInsumos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupListasProdutosInsumos.GroupBordersVisible = False
        Me.layoutControlGroupListasProdutosInsumos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaProdutosFichaTecnica, Me.layoutControlItemListaProdutosInsumos})
        Me.layoutControlGroupListasProdutosInsumos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupListasProdutosInsumos.Name = "layoutControlGroupListasProdutosInsumos"
        Me.layoutControlGroupListasProdutosInsumos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)

    End Sub

End Class
