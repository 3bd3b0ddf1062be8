Partial Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_emissao))
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(780, 231)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'lcyOcorrencia
        '
        Me.lcyOcorrencia.Control = Me.lblOcorrencia
        Me.lcyOcorrencia.CustomizationFormText = "Ocorrência"
        Me.lcyOcorrencia.Location = New System.Drawing.Point(780, 0)
        Me.lcyOcorrencia.MaxSize = New System.Drawing.Size(204, 0)
        Me.lcyOcorrencia.MinSize = New System.Drawing.Size(204, 33)
        Me.lcyOcorrencia.Name = "lcyOcorrencia"
        Me.lcyOcorrencia.Size = New System.Drawing.Size(204, 231)
        Me.lcyOcorrencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcyOcorrencia.Text = "Ocorrência"
        Me.lcyOcorrencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcyOcorrencia.TextSize = New System.Drawing.Size(335, 13)
        '
        'Aba_Faturamento
        '
        Me.Aba_Faturamento.CustomizationFormText = "Faturamento"
        Me.Aba_Faturamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem38})
        Me.Aba_Faturamento.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Faturamento.Name = "Aba_Faturamento"
        Me.Aba_Faturamento.Size = New System.Drawing.Size(984, 231)
        Me.Aba_Faturamento.Text = "Faturamento"
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtNumeroDuplicata
        Me.LayoutControlItem31.CustomizationFormText = "Nº da Duplicata"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(45, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(611, 40)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Nº da Duplicata"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtValorDuplicata
        Me.LayoutControlItem32.CustomizationFormText = "Valor"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(798, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "Valor"
        Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.dtpVencimentoDupliacata
        Me.LayoutControlItem33.CustomizationFormText = "Data Vencimento"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(656, 0)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(142, 40)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Data Vencimento"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.grdControlFatura
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(984, 191)
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnFaturamento
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtIdLancamentoFatura
        Me.LayoutControlItem38.CustomizationFormText = "Nº Id"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(49, 40)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(45, 40)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "Nº Id"
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(335, 13)
        '
        'Aba_Transportadora
        '
        Me.Aba_Transportadora.CustomizationFormText = "Informações"
        Me.Aba_Transportadora.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem48, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.LayoutControlItem60, Me.LayoutControlItem61})
        Me.Aba_Transportadora.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Transportadora.Name = "Aba_Transportadora"
        Me.Aba_Transportadora.Size = New System.Drawing.Size(984, 231)
        Me.Aba_Transportadora.Text = "Transportadora / Volume"
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.cmbFrete
        Me.LayoutControlItem30.CustomizationFormText = "Modalidade do frete"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(151, 40)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Modalidade do frete"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.txtCodigoTransportadora
        Me.LayoutControlItem48.CustomizationFormText = "Código Transportadora (F2)"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(151, 0)
        Me.LayoutControlItem48.MaxSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem48.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(168, 40)
        Me.LayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem48.Text = "Código Transportadora (F2)"
        Me.LayoutControlItem48.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.txtRazaoTransportadora
        Me.LayoutControlItem54.CustomizationFormText = "Razão"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(319, 0)
        Me.LayoutControlItem54.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(257, 40)
        Me.LayoutControlItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.Text = "Razão"
        Me.LayoutControlItem54.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.txtFantasiaTransportadora
        Me.LayoutControlItem55.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(576, 0)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(408, 40)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.Text = "Fantasia"
        Me.LayoutControlItem55.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.txtQtdVolumes
        Me.LayoutControlItem56.CustomizationFormText = "Quantidade de volumes"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem56.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(163, 191)
        Me.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem56.Text = "Quantidade de volumes"
        Me.LayoutControlItem56.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.txtEspecieVolumes
        Me.LayoutControlItem57.CustomizationFormText = "Espécie dos volumes"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(163, 40)
        Me.LayoutControlItem57.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(182, 191)
        Me.LayoutControlItem57.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem57.Text = "Espécie dos volumes"
        Me.LayoutControlItem57.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.txtMarcaVolumes
        Me.LayoutControlItem58.CustomizationFormText = "Marca dos volumes"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(345, 40)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(157, 191)
        Me.LayoutControlItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem58.Text = "Marca dos volumes"
        Me.LayoutControlItem58.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.txtNumeracaoVolumes
        Me.LayoutControlItem59.CustomizationFormText = "Numeração dos volumes"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(502, 40)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(148, 191)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.Text = "Numeração dos volumes"
        Me.LayoutControlItem59.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.txtPesoBruto
        Me.LayoutControlItem60.CustomizationFormText = "Peso Bruto (em kg)"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(650, 40)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(167, 191)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.Text = "Peso Bruto (em kg)"
        Me.LayoutControlItem60.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.txtPesoLiquido
        Me.LayoutControlItem61.CustomizationFormText = "Peso Líquido (em kg)"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(817, 40)
        Me.LayoutControlItem61.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(167, 191)
        Me.LayoutControlItem61.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem61.Text = "Peso Líquido (em kg)"
        Me.LayoutControlItem61.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(335, 13)
        '
        'Aba_Informacoes
        '
        Me.Aba_Informacoes.CustomizationFormText = "Informações"
        Me.Aba_Informacoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36, Me.LayoutControlItem37})
        Me.Aba_Informacoes.Location = New System.Drawing.Point(0, 0)
        Me.Aba_Informacoes.Name = "Aba_Informacoes"
        Me.Aba_Informacoes.Size = New System.Drawing.Size(984, 231)
        Me.Aba_Informacoes.Text = "Informações"
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtInfCliente
        Me.LayoutControlItem36.CustomizationFormText = "Informações Complementares de interesse do Contribuinte"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(492, 231)
        Me.LayoutControlItem36.Text = "Informações Complementares de interesse do Contribuinte"
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtInfFisco
        Me.LayoutControlItem37.CustomizationFormText = "Informações Adicionais de Interesse do Fisco"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(492, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(492, 231)
        Me.LayoutControlItem37.Text = "Informações Adicionais de Interesse do Fisco"
        Me.LayoutControlItem37.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem37.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'grupoReferenciado
        '
        Me.grupoReferenciado.CustomizationFormText = "Documento Referenciado"
        Me.grupoReferenciado.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47, Me.lycChaveReferenciado, Me.LayoutControlItem49, Me.LayoutControlItem53, Me.lycTextoNumeroOrcdem, Me.lycTextoNumeroOperacao, Me.lycAnoMesReferenciado})
        Me.grupoReferenciado.Location = New System.Drawing.Point(0, 0)
        Me.grupoReferenciado.Name = "grupoReferenciado"
        Me.grupoReferenciado.Size = New System.Drawing.Size(984, 231)
        Me.grupoReferenciado.Text = "Documento Referenciado"
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.cmbTipoDocumento
        Me.LayoutControlItem47.CustomizationFormText = "Tipo Documento"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "Tipo Documento"
        Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(335, 13)
        '
        'lycChaveReferenciado
        '
        Me.lycChaveReferenciado.Control = Me.txtChaveReferenciado
        Me.lycChaveReferenciado.CustomizationFormText = "Chave NFe/NFCe ( F2 = Consulta)"
        Me.lycChaveReferenciado.Location = New System.Drawing.Point(164, 0)
        Me.lycChaveReferenciado.MaxSize = New System.Drawing.Size(0, 40)
        Me.lycChaveReferenciado.MinSize = New System.Drawing.Size(1, 40)
        Me.lycChaveReferenciado.Name = "lycChaveReferenciado"
        Me.lycChaveReferenciado.Size = New System.Drawing.Size(193, 40)
        Me.lycChaveReferenciado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycChaveReferenciado.Text = "Chave NFe/NFCe ( F2 = Consulta)"
        Me.lycChaveReferenciado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycChaveReferenciado.TextSize = New System.Drawing.Size(335, 13)
        Me.lycChaveReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.btnGravaReferenciado
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(44, 0)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.grdControlReferenciado
        Me.LayoutControlItem53.CustomizationFormText = "Delete = Exclui Chave"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(984, 191)
        Me.LayoutControlItem53.Text = "Delete = Exclui Chave"
        Me.LayoutControlItem53.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(335, 13)
        '
        'lycTextoNumeroOrcdem
        '
        Me.lycTextoNumeroOrcdem.Control = Me.txtNumeroOrdem
        Me.lycTextoNumeroOrcdem.CustomizationFormText = "Número de ordem sequencial do ECF"
        Me.lycTextoNumeroOrcdem.Location = New System.Drawing.Point(357, 0)
        Me.lycTextoNumeroOrcdem.MinSize = New System.Drawing.Size(1, 40)
        Me.lycTextoNumeroOrcdem.Name = "lycTextoNumeroOrcdem"
        Me.lycTextoNumeroOrcdem.Size = New System.Drawing.Size(217, 40)
        Me.lycTextoNumeroOrcdem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycTextoNumeroOrcdem.Text = "Número de ordem sequencial"
        Me.lycTextoNumeroOrcdem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycTextoNumeroOrcdem.TextSize = New System.Drawing.Size(335, 13)
        Me.lycTextoNumeroOrcdem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lycTextoNumeroOperacao
        '
        Me.lycTextoNumeroOperacao.Control = Me.txtNumeroContador
        Me.lycTextoNumeroOperacao.CustomizationFormText = "Número do Contador de Ordem de Operação"
        Me.lycTextoNumeroOperacao.Location = New System.Drawing.Point(574, 0)
        Me.lycTextoNumeroOperacao.MinSize = New System.Drawing.Size(1, 40)
        Me.lycTextoNumeroOperacao.Name = "lycTextoNumeroOperacao"
        Me.lycTextoNumeroOperacao.Size = New System.Drawing.Size(183, 40)
        Me.lycTextoNumeroOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycTextoNumeroOperacao.Text = "Número do Contador"
        Me.lycTextoNumeroOperacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycTextoNumeroOperacao.TextSize = New System.Drawing.Size(335, 13)
        Me.lycTextoNumeroOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lycAnoMesReferenciado
        '
        Me.lycAnoMesReferenciado.Control = Me.txtAnoMesReferenciado
        Me.lycAnoMesReferenciado.CustomizationFormText = "Ano e Mês  XX/XX"
        Me.lycAnoMesReferenciado.Location = New System.Drawing.Point(757, 0)
        Me.lycAnoMesReferenciado.MinSize = New System.Drawing.Size(1, 40)
        Me.lycAnoMesReferenciado.Name = "lycAnoMesReferenciado"
        Me.lycAnoMesReferenciado.Size = New System.Drawing.Size(183, 40)
        Me.lycAnoMesReferenciado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycAnoMesReferenciado.Text = "Ano e Mês  XX/XX"
        Me.lycAnoMesReferenciado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycAnoMesReferenciado.TextSize = New System.Drawing.Size(335, 13)
        Me.lycAnoMesReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.lblEstado
        Me.LayoutControlItem42.CustomizationFormText = "Estado"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(939, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(54, 0)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(51, 40)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.Text = "Estado"
        Me.LayoutControlItem42.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.lblNumeroNota
        Me.LayoutControlItem26.CustomizationFormText = "Nº Próxima Nota"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(167, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Nº Próxima Nota"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem26.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lblNumeroSerie
        Me.LayoutControlItem27.CustomizationFormText = "Nº Série"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(86, 40)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(86, 40)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Nº Série"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbNatureza
        Me.LayoutControlItem2.CustomizationFormText = "Natureza Operação"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(804, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(192, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Natureza Operação"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.dtpEmissao
        Me.LayoutControlItem28.CustomizationFormText = "Data Emissão"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(705, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Data Emissão"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.cmbFinalidade
        Me.LayoutControlItem29.CustomizationFormText = "Finalidade"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(469, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Finalidade"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.chkConsumidorFinal
        Me.LayoutControlItem44.CustomizationFormText = " "
        Me.LayoutControlItem44.Location = New System.Drawing.Point(575, 0)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(104, 39)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.Text = " "
        Me.LayoutControlItem44.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(335, 13)
        '
        'frm_nfe_emissao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_nfe_emissao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emissão NFe"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
