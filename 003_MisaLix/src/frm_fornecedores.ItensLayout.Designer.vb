Partial Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fornecedores))
        '
        'txtPlano2Despesas
        '
        Me.txtPlano2Despesas.TabIndex = 58
        Me.txtPlano2Despesas.TabStop = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(589, 440)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup7.CustomizationFormText = "Dados Contatos"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem32, Me.LayoutControlItem28, Me.LayoutControlItem34, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem36, Me.LayoutControlItem38, Me.LayoutControlItem40, Me.LayoutControlItem43, Me.LayoutControlItem30})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(589, 221)
        Me.LayoutControlGroup7.Text = "Dados Contatos"
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtRamalContato
        Me.LayoutControlItem31.CustomizationFormText = "Ramal"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(484, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(99, 80)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Ramal"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtTelefoneContato
        Me.LayoutControlItem26.CustomizationFormText = "Telefone"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(84, 80)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Telefone"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtDDContato
        Me.LayoutControlItem27.CustomizationFormText = "DDD"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(364, 0)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(36, 80)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "DDD"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnTipoContatoCadastro
        Me.LayoutControlItem32.CustomizationFormText = " "
        Me.LayoutControlItem32.Location = New System.Drawing.Point(328, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(36, 80)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = " "
        Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cboTipoContato
        Me.LayoutControlItem28.CustomizationFormText = "Cargo Empresa"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(214, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(114, 80)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Cargo Empresa"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.txtIdContato
        Me.LayoutControlItem34.CustomizationFormText = "idContato"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(214, 0)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(214, 40)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "idContato"
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.grdControlContatosFornecedores
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(583, 28)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.cboConexao
        Me.LayoutControlItem45.CustomizationFormText = "Conexao"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(114, 0)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "Conexao"
        Me.LayoutControlItem45.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem45.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.cboSetor
        Me.LayoutControlItem46.CustomizationFormText = "Setor"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(100, 122)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(114, 0)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(77, 40)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.Text = "Setor"
        Me.LayoutControlItem46.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem46.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.btnSetorContatoCadastro
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(200, 122)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(30, 26)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(383, 40)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        Me.LayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtEmailContato
        Me.LayoutControlItem36.CustomizationFormText = "Email"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(234, 40)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(244, 42)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.Text = "Email"
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtRedeSocialContato
        Me.LayoutControlItem38.CustomizationFormText = "Rede Social"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(244, 80)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(244, 42)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "Rede Social"
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.btnLimparContato
        Me.LayoutControlItem40.CustomizationFormText = " "
        Me.LayoutControlItem40.Location = New System.Drawing.Point(488, 80)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.Text = " "
        Me.LayoutControlItem40.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.btnAdicionarContato
        Me.LayoutControlItem43.CustomizationFormText = " "
        Me.LayoutControlItem43.Location = New System.Drawing.Point(524, 80)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(59, 42)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.Text = " "
        Me.LayoutControlItem43.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtNomeContato
        Me.LayoutControlItem30.CustomizationFormText = "Nome"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(214, 40)
        Me.LayoutControlItem30.Text = "Nome"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup8.CustomizationFormText = "Dados Financeiros"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem63, Me.LayoutControlItem62, Me.LayoutControlItem61, Me.LayoutControlGroup12, Me.LayoutControlGroup9, Me.LayoutControlItem60, Me.LayoutControlItem64, Me.LayoutControlItem65})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 221)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(589, 219)
        Me.LayoutControlGroup8.Text = "Dados Financeiros"
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.txtValorMinimoEntrega
        Me.LayoutControlItem63.CustomizationFormText = "Vl. Min. Entrega"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(218, 146)
        Me.LayoutControlItem63.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(104, 42)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.Text = "Vl. Min. Entrega"
        Me.LayoutControlItem63.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.txtPrazoEntrega
        Me.LayoutControlItem62.CustomizationFormText = "Prazo Entrega"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(134, 146)
        Me.LayoutControlItem62.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem62.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(84, 42)
        Me.LayoutControlItem62.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem62.Text = "Prazo Entrega"
        Me.LayoutControlItem62.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.txtDiasPagamento
        Me.LayoutControlItem61.CustomizationFormText = "Dias Pag. Ex.(30,60,90)"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem61.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem61.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(134, 42)
        Me.LayoutControlItem61.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem61.Text = "Dias Pag. Ex.(30,60,90)"
        Me.LayoutControlItem61.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CaptionImage = CType(resources.GetObject("LayoutControlGroup12.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup12.CustomizationFormText = "Plano Despesas"
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem48, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem53})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(583, 73)
        Me.LayoutControlGroup12.Text = "Plano Despesas"
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.txtPlano1Despesas
        Me.LayoutControlItem49.CustomizationFormText = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(133, 42)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem49.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.txtPlano2Despesas
        Me.LayoutControlItem50.CustomizationFormText = "Plano 2"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem50.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.Text = "Plano 2"
        Me.LayoutControlItem50.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.txtPlano3Despesas
        Me.LayoutControlItem48.CustomizationFormText = "Plano 3"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem48.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem48.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem48.Text = "Plano 3"
        Me.LayoutControlItem48.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.txtPlano4Despesas
        Me.LayoutControlItem51.CustomizationFormText = "Plano 4"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(453, 0)
        Me.LayoutControlItem51.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem51.Text = "Plano 4"
        Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.btnLimpaPlanoDespesas
        Me.LayoutControlItem52.CustomizationFormText = " "
        Me.LayoutControlItem52.Location = New System.Drawing.Point(133, 0)
        Me.LayoutControlItem52.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem52.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem52.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem52.Text = " "
        Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.btnPesquisarDespesas
        Me.LayoutControlItem53.CustomizationFormText = " "
        Me.LayoutControlItem53.Location = New System.Drawing.Point(169, 0)
        Me.LayoutControlItem53.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem53.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem53.Text = " "
        Me.LayoutControlItem53.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup9.CustomizationFormText = "Plano Receitas"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem54, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(583, 73)
        Me.LayoutControlGroup9.Text = "Plano Receitas"
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.txtPlano1Receitas
        Me.LayoutControlItem54.CustomizationFormText = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem54.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(134, 42)
        Me.LayoutControlItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.Text = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem54.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.btnLimpaPlanoReceitas
        Me.LayoutControlItem58.CustomizationFormText = " "
        Me.LayoutControlItem58.Location = New System.Drawing.Point(134, 0)
        Me.LayoutControlItem58.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem58.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem58.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem58.Text = " "
        Me.LayoutControlItem58.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.btnPesquisarReceita
        Me.LayoutControlItem59.CustomizationFormText = " "
        Me.LayoutControlItem59.Location = New System.Drawing.Point(170, 0)
        Me.LayoutControlItem59.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem59.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem59.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem59.Text = " "
        Me.LayoutControlItem59.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.txtPlano2Receitas
        Me.LayoutControlItem55.CustomizationFormText = "Plano 2"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(123, 42)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.Text = "Plano 2"
        Me.LayoutControlItem55.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.txtPlano3Receitas
        Me.LayoutControlItem56.CustomizationFormText = "Plano 3"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(329, 0)
        Me.LayoutControlItem56.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem56.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem56.Text = "Plano 3"
        Me.LayoutControlItem56.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.txtPlano4Receitas
        Me.LayoutControlItem57.CustomizationFormText = "Plano 4"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(453, 0)
        Me.LayoutControlItem57.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem57.MinSize = New System.Drawing.Size(108, 40)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem57.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem57.Text = "Plano 4"
        Me.LayoutControlItem57.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.txtCodigoBanco
        Me.LayoutControlItem60.CustomizationFormText = "Código"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(322, 146)
        Me.LayoutControlItem60.MaxSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem60.MinSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(64, 42)
        Me.LayoutControlItem60.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem60.Text = "Código"
        Me.LayoutControlItem60.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.SimpleButton1
        Me.LayoutControlItem64.CustomizationFormText = " "
        Me.LayoutControlItem64.Location = New System.Drawing.Point(386, 146)
        Me.LayoutControlItem64.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem64.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem64.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem64.Text = " "
        Me.LayoutControlItem64.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.lblNomeBanco
        Me.LayoutControlItem65.CustomizationFormText = "Banco"
        Me.LayoutControlItem65.Location = New System.Drawing.Point(422, 146)
        Me.LayoutControlItem65.MinSize = New System.Drawing.Size(44, 33)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(161, 42)
        Me.LayoutControlItem65.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem65.Text = "Banco"

    End Sub

End Class
