Partial Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_contas))
        '
        'lciOpcaoStatusCalendario
        '
        Me.lciOpcaoStatusCalendario.CustomizationFormText = "Opção de Status"
        Me.lciOpcaoStatusCalendario.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoStatusCalendario.MaxSize = New System.Drawing.Size(0, 60)
        Me.lciOpcaoStatusCalendario.MinSize = New System.Drawing.Size(1, 40)
        Me.lciOpcaoStatusCalendario.Name = "lciOpcaoStatusCalendario"
        Me.lciOpcaoStatusCalendario.Size = New System.Drawing.Size(139, 40)
        Me.lciOpcaoStatusCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoStatusCalendario.Text = "Opção de Status"
        Me.lciOpcaoStatusCalendario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoStatusCalendario.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciDataBaseCalendario
        '
        Me.lciDataBaseCalendario.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataBaseCalendario.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataBaseCalendario.Control = Me.cmbDataBase
        Me.lciDataBaseCalendario.CustomizationFormText = "Data Base"
        Me.lciDataBaseCalendario.Location = New System.Drawing.Point(139, 0)
        Me.lciDataBaseCalendario.MaxSize = New System.Drawing.Size(0, 60)
        Me.lciDataBaseCalendario.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDataBaseCalendario.Name = "lciDataBaseCalendario"
        Me.lciDataBaseCalendario.Size = New System.Drawing.Size(210, 40)
        Me.lciDataBaseCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataBaseCalendario.Text = "Data Base"
        Me.lciDataBaseCalendario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataBaseCalendario.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciBtnVoltaCalendario
        '
        Me.lciBtnVoltaCalendario.Control = Me.btnVoltaCalendario
        Me.lciBtnVoltaCalendario.CustomizationFormText = "lciBtnVoltaCalendario"
        Me.lciBtnVoltaCalendario.Location = New System.Drawing.Point(393, 0)
        Me.lciBtnVoltaCalendario.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnVoltaCalendario.MinSize = New System.Drawing.Size(1, 26)
        Me.lciBtnVoltaCalendario.Name = "lciBtnVoltaCalendario"
        Me.lciBtnVoltaCalendario.Size = New System.Drawing.Size(44, 40)
        Me.lciBtnVoltaCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnVoltaCalendario.Text = "lciBtnVoltaCalendario"
        Me.lciBtnVoltaCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnVoltaCalendario.TextToControlDistance = 0
        Me.lciBtnVoltaCalendario.TextVisible = False
        '
        'lciBtnProximoCalendario
        '
        Me.lciBtnProximoCalendario.Control = Me.btnProximoCalendario
        Me.lciBtnProximoCalendario.CustomizationFormText = "lciBtnProximoCalendario"
        Me.lciBtnProximoCalendario.Location = New System.Drawing.Point(437, 0)
        Me.lciBtnProximoCalendario.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnProximoCalendario.MinSize = New System.Drawing.Size(1, 26)
        Me.lciBtnProximoCalendario.Name = "lciBtnProximoCalendario"
        Me.lciBtnProximoCalendario.Size = New System.Drawing.Size(31, 40)
        Me.lciBtnProximoCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProximoCalendario.Text = "lciBtnProximoCalendario"
        Me.lciBtnProximoCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProximoCalendario.TextToControlDistance = 0
        Me.lciBtnProximoCalendario.TextVisible = False
        '
        'lciCalendario
        '
        Me.lciCalendario.Control = Me.calendario
        Me.lciCalendario.CustomizationFormText = "lciCalendario"
        Me.lciCalendario.Location = New System.Drawing.Point(0, 40)
        Me.lciCalendario.MaxSize = New System.Drawing.Size(0, 304)
        Me.lciCalendario.MinSize = New System.Drawing.Size(464, 40)
        Me.lciCalendario.Name = "lciCalendario"
        Me.lciCalendario.Size = New System.Drawing.Size(468, 230)
        Me.lciCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCalendario.Text = "lciCalendario"
        Me.lciCalendario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCalendario.TextToControlDistance = 0
        Me.lciCalendario.TextVisible = False
        '
        'lciBtnAtualizarContasCalendario
        '
        Me.lciBtnAtualizarContasCalendario.Control = Me.btnAtualizaCalendario
        Me.lciBtnAtualizarContasCalendario.CustomizationFormText = "lciBtnAtualizarContasCalendario"
        Me.lciBtnAtualizarContasCalendario.Image = CType(resources.GetObject("lciBtnAtualizarContasCalendario.Image"), System.Drawing.Image)
        Me.lciBtnAtualizarContasCalendario.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnAtualizarContasCalendario.Location = New System.Drawing.Point(349, 0)
        Me.lciBtnAtualizarContasCalendario.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnAtualizarContasCalendario.MinSize = New System.Drawing.Size(1, 26)
        Me.lciBtnAtualizarContasCalendario.Name = "lciBtnAtualizarContasCalendario"
        Me.lciBtnAtualizarContasCalendario.Size = New System.Drawing.Size(44, 40)
        Me.lciBtnAtualizarContasCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAtualizarContasCalendario.Text = "lciBtnAtualizarContasCalendario"
        Me.lciBtnAtualizarContasCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAtualizarContasCalendario.TextToControlDistance = 0
        Me.lciBtnAtualizarContasCalendario.TextVisible = False
        '
        'lciGridContasCalendario
        '
        Me.lciGridContasCalendario.Control = Me.grdControlContas
        Me.lciGridContasCalendario.CustomizationFormText = "lciGridContasCalendario"
        Me.lciGridContasCalendario.Location = New System.Drawing.Point(528, 69)
        Me.lciGridContasCalendario.MinSize = New System.Drawing.Size(1, 40)
        Me.lciGridContasCalendario.Name = "lciGridContasCalendario"
        Me.lciGridContasCalendario.Size = New System.Drawing.Size(474, 127)
        Me.lciGridContasCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridContasCalendario.Text = "lciGridContasCalendario"
        Me.lciGridContasCalendario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGridContasCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridContasCalendario.TextToControlDistance = 0
        Me.lciGridContasCalendario.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Image = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Image"), System.Drawing.Image)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseImage = True
        Me.LayoutControlGroup3.CustomizationFormText = "Procura"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciBtnProcuraContas, Me.lciBtnSelecionaTodos, Me.lciManterLista, Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(528, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(474, 69)
        Me.LayoutControlGroup3.Text = "Procura"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cmbOpcaoProcura
        Me.LayoutControlItem1.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 60)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(123, 44)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Opção de Procura"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtCriterioProcura
        Me.LayoutControlItem2.CustomizationFormText = "Critério de Procura"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(169, 44)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Critério de Procura"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciBtnProcuraContas
        '
        Me.lciBtnProcuraContas.Control = Me.btnSelecionaContas
        Me.lciBtnProcuraContas.CustomizationFormText = "lciBtnProcuraContas"
        Me.lciBtnProcuraContas.Image = CType(resources.GetObject("lciBtnProcuraContas.Image"), System.Drawing.Image)
        Me.lciBtnProcuraContas.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnProcuraContas.Location = New System.Drawing.Point(336, 0)
        Me.lciBtnProcuraContas.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnProcuraContas.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnProcuraContas.Name = "lciBtnProcuraContas"
        Me.lciBtnProcuraContas.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnProcuraContas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProcuraContas.Text = "lciBtnProcuraContas"
        Me.lciBtnProcuraContas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcuraContas.TextToControlDistance = 0
        Me.lciBtnProcuraContas.TextVisible = False
        '
        'lciBtnSelecionaTodos
        '
        Me.lciBtnSelecionaTodos.Control = Me.btnProcuraContas
        Me.lciBtnSelecionaTodos.CustomizationFormText = "lciBtnSelecionaTodos"
        Me.lciBtnSelecionaTodos.Location = New System.Drawing.Point(292, 0)
        Me.lciBtnSelecionaTodos.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnSelecionaTodos.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnSelecionaTodos.Name = "lciBtnSelecionaTodos"
        Me.lciBtnSelecionaTodos.Size = New System.Drawing.Size(44, 44)
        Me.lciBtnSelecionaTodos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnSelecionaTodos.Text = "lciBtnSelecionaTodos"
        Me.lciBtnSelecionaTodos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnSelecionaTodos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSelecionaTodos.TextToControlDistance = 0
        Me.lciBtnSelecionaTodos.TextVisible = False
        '
        'lciManterLista
        '
        Me.lciManterLista.Control = Me.btnManterLista
        Me.lciManterLista.CustomizationFormText = "lciManterLista"
        Me.lciManterLista.Location = New System.Drawing.Point(380, 0)
        Me.lciManterLista.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciManterLista.MinSize = New System.Drawing.Size(44, 42)
        Me.lciManterLista.Name = "lciManterLista"
        Me.lciManterLista.Size = New System.Drawing.Size(44, 44)
        Me.lciManterLista.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciManterLista.Text = "lciManterLista"
        Me.lciManterLista.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciManterLista.TextSize = New System.Drawing.Size(0, 0)
        Me.lciManterLista.TextToControlDistance = 0
        Me.lciManterLista.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnOcultarCalendario
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Image = CType(resources.GetObject("LayoutControlItem4.Image"), System.Drawing.Image)
        Me.LayoutControlItem4.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.Location = New System.Drawing.Point(424, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'lcgGrupoContasGeral
        '
        Me.lcgGrupoContasGeral.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgGrupoContasGeral.AppearanceGroup.Image = CType(resources.GetObject("lcgGrupoContasGeral.AppearanceGroup.Image"), System.Drawing.Image)
        Me.lcgGrupoContasGeral.AppearanceGroup.Options.UseFont = True
        Me.lcgGrupoContasGeral.AppearanceGroup.Options.UseImage = True
        Me.lcgGrupoContasGeral.CaptionImage = CType(resources.GetObject("lcgGrupoContasGeral.CaptionImage"), System.Drawing.Image)
        Me.lcgGrupoContasGeral.CustomizationFormText = "LayoutControlGroup4"
        Me.lcgGrupoContasGeral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem14, Me.lciCheckNaoIncluir, Me.lciGrupoCredorDevedor, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.lciInvestimento, Me.lciOptCredito, Me.lciOptDebito, Me.LayoutControlItem5})
        Me.lcgGrupoContasGeral.Location = New System.Drawing.Point(0, 0)
        Me.lcgGrupoContasGeral.Name = "lcgGrupoContasGeral"
        Me.lcgGrupoContasGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgGrupoContasGeral.Size = New System.Drawing.Size(528, 491)
        Me.lcgGrupoContasGeral.Text = "Lançamento de conta"
        Me.lcgGrupoContasGeral.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtCodigoBarras
        Me.LayoutControlItem15.CustomizationFormText = "Código de Barras"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 355)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(136, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Código de Barras"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.txtNumeroDocumento
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(136, 355)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Nº Documento"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciCheckNaoIncluir
        '
        Me.lciCheckNaoIncluir.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCheckNaoIncluir.AppearanceItemCaption.Options.UseFont = True
        Me.lciCheckNaoIncluir.Control = Me.chkNaoIncluirResultado
        Me.lciCheckNaoIncluir.CustomizationFormText = "lciCheckNaoIncluir"
        Me.lciCheckNaoIncluir.Location = New System.Drawing.Point(376, 355)
        Me.lciCheckNaoIncluir.MaxSize = New System.Drawing.Size(149, 0)
        Me.lciCheckNaoIncluir.MinSize = New System.Drawing.Size(86, 23)
        Me.lciCheckNaoIncluir.Name = "lciCheckNaoIncluir"
        Me.lciCheckNaoIncluir.Size = New System.Drawing.Size(146, 40)
        Me.lciCheckNaoIncluir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCheckNaoIncluir.Text = "Não Incluir no Resultado"
        Me.lciCheckNaoIncluir.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCheckNaoIncluir.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciGrupoCredorDevedor
        '
        Me.lciGrupoCredorDevedor.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGrupoCredorDevedor.AppearanceGroup.Options.UseFont = True
        Me.lciGrupoCredorDevedor.CaptionImage = CType(resources.GetObject("lciGrupoCredorDevedor.CaptionImage"), System.Drawing.Image)
        Me.lciGrupoCredorDevedor.CustomizationFormText = "Dados Credor / Devedor"
        Me.lciGrupoCredorDevedor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.lciFantasia, Me.lciRazao, Me.lciPlano1, Me.lciPlano2, Me.lciPlano3, Me.lciPlano4, Me.lciNumeroControle})
        Me.lciGrupoCredorDevedor.Location = New System.Drawing.Point(0, 24)
        Me.lciGrupoCredorDevedor.Name = "lciGrupoCredorDevedor"
        Me.lciGrupoCredorDevedor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGrupoCredorDevedor.Size = New System.Drawing.Size(522, 118)
        Me.lciGrupoCredorDevedor.Text = "Dados Credor / Devedor"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtCodigoCredorDevedor
        Me.LayoutControlItem3.CustomizationFormText = "Código (F2=Consulta)"
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(64, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(149, 51)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(149, 44)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Código (F2=Consulta)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(143, 16)
        '
        'lciFantasia
        '
        Me.lciFantasia.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFantasia.AppearanceItemCaption.Options.UseFont = True
        Me.lciFantasia.Control = Me.lblFantasia
        Me.lciFantasia.CustomizationFormText = "Fantasia"
        Me.lciFantasia.Location = New System.Drawing.Point(213, 0)
        Me.lciFantasia.MaxSize = New System.Drawing.Size(145, 48)
        Me.lciFantasia.MinSize = New System.Drawing.Size(4, 33)
        Me.lciFantasia.Name = "lciFantasia"
        Me.lciFantasia.Size = New System.Drawing.Size(141, 44)
        Me.lciFantasia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasia.Text = "Fantasia"
        Me.lciFantasia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFantasia.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciRazao
        '
        Me.lciRazao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRazao.AppearanceItemCaption.Options.UseFont = True
        Me.lciRazao.Control = Me.lblRazao
        Me.lciRazao.CustomizationFormText = "Razão Social"
        Me.lciRazao.Location = New System.Drawing.Point(354, 0)
        Me.lciRazao.MaxSize = New System.Drawing.Size(166, 48)
        Me.lciRazao.MinSize = New System.Drawing.Size(4, 33)
        Me.lciRazao.Name = "lciRazao"
        Me.lciRazao.Size = New System.Drawing.Size(162, 44)
        Me.lciRazao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRazao.Text = "Razão Social"
        Me.lciRazao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRazao.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciPlano1
        '
        Me.lciPlano1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPlano1.AppearanceItemCaption.Options.UseFont = True
        Me.lciPlano1.Control = Me.txtPlano1
        Me.lciPlano1.CustomizationFormText = "Plano1"
        Me.lciPlano1.Image = CType(resources.GetObject("lciPlano1.Image"), System.Drawing.Image)
        Me.lciPlano1.Location = New System.Drawing.Point(0, 44)
        Me.lciPlano1.MaxSize = New System.Drawing.Size(151, 51)
        Me.lciPlano1.MinSize = New System.Drawing.Size(1, 40)
        Me.lciPlano1.Name = "lciPlano1"
        Me.lciPlano1.Size = New System.Drawing.Size(147, 43)
        Me.lciPlano1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlano1.Text = "Plano1 (F2-Consulta)"
        Me.lciPlano1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano1.TextSize = New System.Drawing.Size(143, 16)
        '
        'lciPlano2
        '
        Me.lciPlano2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPlano2.AppearanceItemCaption.Options.UseFont = True
        Me.lciPlano2.Control = Me.lblPlano2
        Me.lciPlano2.CustomizationFormText = "Plano2"
        Me.lciPlano2.Location = New System.Drawing.Point(147, 44)
        Me.lciPlano2.MaxSize = New System.Drawing.Size(125, 48)
        Me.lciPlano2.MinSize = New System.Drawing.Size(4, 33)
        Me.lciPlano2.Name = "lciPlano2"
        Me.lciPlano2.Size = New System.Drawing.Size(121, 43)
        Me.lciPlano2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlano2.Text = "Plano2"
        Me.lciPlano2.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano2.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciPlano3
        '
        Me.lciPlano3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPlano3.AppearanceItemCaption.Options.UseFont = True
        Me.lciPlano3.Control = Me.lblPlano3
        Me.lciPlano3.CustomizationFormText = "Plano3"
        Me.lciPlano3.Location = New System.Drawing.Point(268, 44)
        Me.lciPlano3.MaxSize = New System.Drawing.Size(123, 48)
        Me.lciPlano3.MinSize = New System.Drawing.Size(4, 33)
        Me.lciPlano3.Name = "lciPlano3"
        Me.lciPlano3.Size = New System.Drawing.Size(119, 43)
        Me.lciPlano3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlano3.Text = "Plano3"
        Me.lciPlano3.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano3.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciPlano4
        '
        Me.lciPlano4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPlano4.AppearanceItemCaption.Options.UseFont = True
        Me.lciPlano4.Control = Me.lblPlano4
        Me.lciPlano4.CustomizationFormText = "Plano4"
        Me.lciPlano4.Location = New System.Drawing.Point(387, 44)
        Me.lciPlano4.MaxSize = New System.Drawing.Size(133, 48)
        Me.lciPlano4.MinSize = New System.Drawing.Size(4, 33)
        Me.lciPlano4.Name = "lciPlano4"
        Me.lciPlano4.Size = New System.Drawing.Size(129, 43)
        Me.lciPlano4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlano4.Text = "Plano4"
        Me.lciPlano4.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano4.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciNumeroControle
        '
        Me.lciNumeroControle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroControle.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroControle.Control = Me.lblNumeroControle
        Me.lciNumeroControle.CustomizationFormText = "Nº Ctrl"
        Me.lciNumeroControle.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroControle.MaxSize = New System.Drawing.Size(64, 48)
        Me.lciNumeroControle.MinSize = New System.Drawing.Size(4, 33)
        Me.lciNumeroControle.Name = "lciNumeroControle"
        Me.lciNumeroControle.Size = New System.Drawing.Size(64, 44)
        Me.lciNumeroControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroControle.Text = "Nº Ctrl"
        Me.lciNumeroControle.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroControle.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup5.CustomizationFormText = "Forma Pagamento / Recebimento"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.lciTipoFormaPagamento, Me.LayoutControlItem26, Me.lciDescricaoBanco, Me.LayoutControlItem20})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(522, 71)
        Me.LayoutControlGroup5.Text = "Forma Pagamento / Recebimento"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.txtFormaPagamento
        Me.LayoutControlItem18.CustomizationFormText = "F.Pagamento/Recebimento"
        Me.LayoutControlItem18.Image = CType(resources.GetObject("LayoutControlItem18.Image"), System.Drawing.Image)
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(149, 51)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(149, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(149, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Forma (F2-Consulta)"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(143, 16)
        '
        'lciTipoFormaPagamento
        '
        Me.lciTipoFormaPagamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTipoFormaPagamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciTipoFormaPagamento.Control = Me.lblTipoFormaPagamento
        Me.lciTipoFormaPagamento.CustomizationFormText = "Espécie"
        Me.lciTipoFormaPagamento.Location = New System.Drawing.Point(149, 0)
        Me.lciTipoFormaPagamento.MaxSize = New System.Drawing.Size(0, 48)
        Me.lciTipoFormaPagamento.MinSize = New System.Drawing.Size(4, 33)
        Me.lciTipoFormaPagamento.Name = "lciTipoFormaPagamento"
        Me.lciTipoFormaPagamento.Size = New System.Drawing.Size(86, 40)
        Me.lciTipoFormaPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTipoFormaPagamento.Text = "Espécie"
        Me.lciTipoFormaPagamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTipoFormaPagamento.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem26.Control = Me.txtCodigoBanco
        Me.LayoutControlItem26.CustomizationFormText = "Código Banco"
        Me.LayoutControlItem26.Image = CType(resources.GetObject("LayoutControlItem26.Image"), System.Drawing.Image)
        Me.LayoutControlItem26.Location = New System.Drawing.Point(235, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(129, 51)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Código Banco (F2)"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(143, 16)
        '
        'lciDescricaoBanco
        '
        Me.lciDescricaoBanco.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescricaoBanco.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescricaoBanco.Control = Me.lblDescricaoBanco
        Me.lciDescricaoBanco.CustomizationFormText = "Banco"
        Me.lciDescricaoBanco.Location = New System.Drawing.Point(364, 0)
        Me.lciDescricaoBanco.MaxSize = New System.Drawing.Size(0, 48)
        Me.lciDescricaoBanco.MinSize = New System.Drawing.Size(4, 33)
        Me.lciDescricaoBanco.Name = "lciDescricaoBanco"
        Me.lciDescricaoBanco.Size = New System.Drawing.Size(79, 40)
        Me.lciDescricaoBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoBanco.Text = "Banco"
        Me.lciDescricaoBanco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoBanco.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
    End Sub

End Class
