Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Me.btnProcuraFornecedor.Location = New System.Drawing.Point(127, 40)
        Me.btnProcuraFornecedor.Name = "btnProcuraFornecedor"
        Me.btnProcuraFornecedor.Size = New System.Drawing.Size(27, 23)
        Me.btnProcuraFornecedor.TabIndex = 35
        Me.btnProcuraFornecedor.TabStop = False
        Me.btnProcuraFornecedor.ToolTip = "F2-Abre Consulta "
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl43.TabIndex = 22
        Me.LabelControl43.Text = "Cnpj Fornecedor"
        Me.txtCnpjFornecedor.EditValue = ""
        Me.txtCnpjFornecedor.Location = New System.Drawing.Point(5, 43)
        Me.txtCnpjFornecedor.MenuManager = Me.RibbonControl1
        Me.txtCnpjFornecedor.Name = "txtCnpjFornecedor"
        Me.txtCnpjFornecedor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnpjFornecedor.Properties.Appearance.Options.UseFont = True
        Me.txtCnpjFornecedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpjFornecedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpjFornecedor.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtCnpjFornecedor.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtCnpjFornecedor.Size = New System.Drawing.Size(116, 20)
        Me.txtCnpjFornecedor.TabIndex = 34
        '
        'Aba_Gw
        '
        Me.Aba_Gw.Controls.Add(Me.GroupControl23)
        Me.Aba_Gw.Controls.Add(Me.GroupControl22)
        Me.Aba_Gw.Controls.Add(Me.GroupControl21)
        Me.Aba_Gw.Controls.Add(Me.GroupControl20)
        Me.Aba_Gw.Image = CType(resources.GetObject("Aba_Gw.Image"), System.Drawing.Image)
        Me.Aba_Gw.Name = "Aba_Gw"
        Me.Aba_Gw.Size = New System.Drawing.Size(640, 415)
        Me.Aba_Gw.Text = "Gw"
        '
        'GroupControl23
        '
        Me.GroupControl23.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl23.AppearanceCaption.Options.UseFont = True
        Me.GroupControl23.Controls.Add(Me.chkGwConsultoria)
        Me.GroupControl23.Controls.Add(Me.chkGwAcompanhamento)
        Me.GroupControl23.Controls.Add(Me.chkGwTreinamento)
        Me.GroupControl23.Controls.Add(Me.chkGwInstalacao)
        Me.GroupControl23.Location = New System.Drawing.Point(3, 299)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(634, 53)
        Me.GroupControl23.TabIndex = 3
        Me.GroupControl23.Text = "Comissões"
        '
        'chkGwConsultoria
        '
        Me.chkGwConsultoria.Location = New System.Drawing.Point(346, 24)
        Me.chkGwConsultoria.MenuManager = Me.RibbonControl1
        Me.chkGwConsultoria.Name = "chkGwConsultoria"
        Me.chkGwConsultoria.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwConsultoria.Properties.Appearance.Options.UseFont = True
        Me.chkGwConsultoria.Properties.Caption = "Consultoria"
        Me.chkGwConsultoria.Size = New System.Drawing.Size(93, 19)
        Me.chkGwConsultoria.TabIndex = 11
        '
        'chkGwAcompanhamento
        '
        Me.chkGwAcompanhamento.Location = New System.Drawing.Point(209, 24)
        Me.chkGwAcompanhamento.MenuManager = Me.RibbonControl1
        Me.chkGwAcompanhamento.Name = "chkGwAcompanhamento"
        Me.chkGwAcompanhamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwAcompanhamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwAcompanhamento.Properties.Caption = "Acompanhamento"
        Me.chkGwAcompanhamento.Size = New System.Drawing.Size(137, 19)
        Me.chkGwAcompanhamento.TabIndex = 10
        '
        'chkGwTreinamento
        '
        Me.chkGwTreinamento.Location = New System.Drawing.Point(96, 24)
        Me.chkGwTreinamento.MenuManager = Me.RibbonControl1
        Me.chkGwTreinamento.Name = "chkGwTreinamento"
        Me.chkGwTreinamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwTreinamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwTreinamento.Properties.Caption = "Treinamento"
        Me.chkGwTreinamento.Size = New System.Drawing.Size(107, 19)
        Me.chkGwTreinamento.TabIndex = 9
        '
        'chkGwInstalacao
        '
        Me.chkGwInstalacao.Location = New System.Drawing.Point(6, 24)
        Me.chkGwInstalacao.MenuManager = Me.RibbonControl1
        Me.chkGwInstalacao.Name = "chkGwInstalacao"
        Me.chkGwInstalacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwInstalacao.Properties.Appearance.Options.UseFont = True
        Me.chkGwInstalacao.Properties.Caption = "Instalação"
        Me.chkGwInstalacao.Size = New System.Drawing.Size(93, 19)
        Me.chkGwInstalacao.TabIndex = 8
        '
        'GroupControl22
        '
        Me.GroupControl22.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl22.AppearanceCaption.Options.UseFont = True
        Me.GroupControl22.Controls.Add(Me.txtGwGestorNFe)
        Me.GroupControl22.Controls.Add(Me.chkGwGestorNFe)
        Me.GroupControl22.Controls.Add(Me.txtGwGestorSevico)
        Me.GroupControl22.Controls.Add(Me.chkGwGestorServico)
        Me.GroupControl22.Controls.Add(Me.txtGwGestorOrcamento)
        Me.GroupControl22.Controls.Add(Me.chkGwGestoOrcamento)
        Me.GroupControl22.Controls.Add(Me.txtGwGestorFull)
        Me.GroupControl22.Controls.Add(Me.chkGwGestorFull)
        Me.GroupControl22.Controls.Add(Me.txtGwGestorLight)
        Me.GroupControl22.Controls.Add(Me.chkGwGestorLight)
        Me.GroupControl22.Location = New System.Drawing.Point(3, 217)
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Size = New System.Drawing.Size(634, 76)
        Me.GroupControl22.TabIndex = 2
        Me.GroupControl22.Text = "Setor Administrativo"
        '
        'txtGwGestorNFe
        '
        Me.txtGwGestorNFe.Location = New System.Drawing.Point(311, 49)
        Me.txtGwGestorNFe.MenuManager = Me.RibbonControl1
        Me.txtGwGestorNFe.Name = "txtGwGestorNFe"
        Me.txtGwGestorNFe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwGestorNFe.Properties.Appearance.Options.UseFont = True
        Me.txtGwGestorNFe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwGestorNFe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwGestorNFe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwGestorNFe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwGestorNFe.Properties.MaxLength = 2
        Me.txtGwGestorNFe.Size = New System.Drawing.Size(48, 20)
        Me.txtGwGestorNFe.TabIndex = 11
        '
        'chkGwGestorNFe
        '
        Me.chkGwGestorNFe.Location = New System.Drawing.Point(195, 49)
        Me.chkGwGestorNFe.MenuManager = Me.RibbonControl1
        Me.chkGwGestorNFe.Name = "chkGwGestorNFe"
        Me.chkGwGestorNFe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwGestorNFe.Properties.Appearance.Options.UseFont = True
        Me.chkGwGestorNFe.Properties.Caption = "Gestor Web NFe"
        Me.chkGwGestorNFe.Size = New System.Drawing.Size(119, 19)
        Me.chkGwGestorNFe.TabIndex = 10
        '
        'txtGwGestorSevico
        '
        Me.txtGwGestorSevico.Location = New System.Drawing.Point(141, 49)
        Me.txtGwGestorSevico.MenuManager = Me.RibbonControl1
        Me.txtGwGestorSevico.Name = "txtGwGestorSevico"
        Me.txtGwGestorSevico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwGestorSevico.Properties.Appearance.Options.UseFont = True
        Me.txtGwGestorSevico.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwGestorSevico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwGestorSevico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwGestorSevico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwGestorSevico.Properties.MaxLength = 2
        Me.txtGwGestorSevico.Size = New System.Drawing.Size(48, 20)
        Me.txtGwGestorSevico.TabIndex = 9
        '
        'chkGwGestorServico
        '
        Me.chkGwGestorServico.Location = New System.Drawing.Point(4, 49)
        Me.chkGwGestorServico.MenuManager = Me.RibbonControl1
        Me.chkGwGestorServico.Name = "chkGwGestorServico"
        Me.chkGwGestorServico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwGestorServico.Properties.Appearance.Options.UseFont = True
        Me.chkGwGestorServico.Properties.Caption = "Gestor Web Serviço"
        Me.chkGwGestorServico.Size = New System.Drawing.Size(141, 19)
        Me.chkGwGestorServico.TabIndex = 8
        '
        'txtGwGestorOrcamento
        '
        Me.txtGwGestorOrcamento.Location = New System.Drawing.Point(510, 26)
        Me.txtGwGestorOrcamento.MenuManager = Me.RibbonControl1
        Me.txtGwGestorOrcamento.Name = "txtGwGestorOrcamento"
        Me.txtGwGestorOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwGestorOrcamento.Properties.Appearance.Options.UseFont = True
        Me.txtGwGestorOrcamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwGestorOrcamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwGestorOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwGestorOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwGestorOrcamento.Properties.MaxLength = 2
        Me.txtGwGestorOrcamento.Size = New System.Drawing.Size(48, 20)
        Me.txtGwGestorOrcamento.TabIndex = 7
        '
        'chkGwGestoOrcamento
        '
        Me.chkGwGestoOrcamento.Location = New System.Drawing.Point(352, 26)
        Me.chkGwGestoOrcamento.MenuManager = Me.RibbonControl1
        Me.chkGwGestoOrcamento.Name = "chkGwGestoOrcamento"
        Me.chkGwGestoOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwGestoOrcamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwGestoOrcamento.Properties.Caption = "Gestor Web Orçamento"
        Me.chkGwGestoOrcamento.Size = New System.Drawing.Size(161, 19)
        Me.chkGwGestoOrcamento.TabIndex = 6
        '
        'txtGwGestorFull
        '
        Me.txtGwGestorFull.Location = New System.Drawing.Point(298, 25)
        Me.txtGwGestorFull.MenuManager = Me.RibbonControl1
        Me.txtGwGestorFull.Name = "txtGwGestorFull"
        Me.txtGwGestorFull.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwGestorFull.Properties.Appearance.Options.UseFont = True
        Me.txtGwGestorFull.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwGestorFull.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwGestorFull.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwGestorFull.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwGestorFull.Properties.MaxLength = 2
        Me.txtGwGestorFull.Size = New System.Drawing.Size(48, 20)
        Me.txtGwGestorFull.TabIndex = 5
        '
        'chkGwGestorFull
        '
        Me.chkGwGestorFull.Location = New System.Drawing.Point(186, 25)
        Me.chkGwGestorFull.MenuManager = Me.RibbonControl1
        Me.chkGwGestorFull.Name = "chkGwGestorFull"
        Me.chkGwGestorFull.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwGestorFull.Properties.Appearance.Options.UseFont = True
        Me.chkGwGestorFull.Properties.Caption = "Gestor Web Full"
        Me.chkGwGestorFull.Size = New System.Drawing.Size(118, 19)
        Me.chkGwGestorFull.TabIndex = 4
        '
        'txtGwGestorLight
        '
        Me.txtGwGestorLight.Location = New System.Drawing.Point(132, 24)
        Me.txtGwGestorLight.MenuManager = Me.RibbonControl1
        Me.txtGwGestorLight.Name = "txtGwGestorLight"
        Me.txtGwGestorLight.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwGestorLight.Properties.Appearance.Options.UseFont = True
        Me.txtGwGestorLight.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwGestorLight.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwGestorLight.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwGestorLight.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwGestorLight.Properties.MaxLength = 2
        Me.txtGwGestorLight.Size = New System.Drawing.Size(48, 20)
        Me.txtGwGestorLight.TabIndex = 3
        '
        'chkGwGestorLight
        '
        Me.chkGwGestorLight.Location = New System.Drawing.Point(4, 24)
        Me.chkGwGestorLight.MenuManager = Me.RibbonControl1
        Me.chkGwGestorLight.Name = "chkGwGestorLight"
        Me.chkGwGestorLight.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwGestorLight.Properties.Appearance.Options.UseFont = True
        Me.chkGwGestorLight.Properties.Caption = "Gestor Web Light"
        Me.chkGwGestorLight.Size = New System.Drawing.Size(122, 19)
        Me.chkGwGestorLight.TabIndex = 2
        '
        'GroupControl21
        '
        Me.GroupControl21.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl21.AppearanceCaption.Options.UseFont = True
        Me.GroupControl21.Controls.Add(Me.txtGwMultEmpresa)
        Me.GroupControl21.Controls.Add(Me.chkGwMultEmpresa)
        Me.GroupControl21.Controls.Add(Me.txtGwCheckout)
        Me.GroupControl21.Controls.Add(Me.chkGwCheckout)
        Me.GroupControl21.Controls.Add(Me.txtGwConsultaPreco)
        Me.GroupControl21.Controls.Add(Me.chkGwConsultaPreco)
        Me.GroupControl21.Controls.Add(Me.txtGwTablet)
        Me.GroupControl21.Controls.Add(Me.chkGwTablet)
        Me.GroupControl21.Controls.Add(Me.txtGwFast)
        Me.GroupControl21.Controls.Add(Me.chkGwFast)
        Me.GroupControl21.Controls.Add(Me.txtGwTerminal)
        Me.GroupControl21.Controls.Add(Me.chkGwMicroTerminal)
        Me.GroupControl21.Location = New System.Drawing.Point(3, 135)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New System.Drawing.Size(634, 76)
        Me.GroupControl21.TabIndex = 1
        Me.GroupControl21.Text = "Setor Periféricos"
        '
        'txtGwMultEmpresa
        '
        Me.txtGwMultEmpresa.Location = New System.Drawing.Point(242, 49)
        Me.txtGwMultEmpresa.MenuManager = Me.RibbonControl1
        Me.txtGwMultEmpresa.Name = "txtGwMultEmpresa"
        Me.txtGwMultEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwMultEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtGwMultEmpresa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwMultEmpresa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwMultEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwMultEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwMultEmpresa.Properties.MaxLength = 2
        Me.txtGwMultEmpresa.Size = New System.Drawing.Size(48, 20)
        Me.txtGwMultEmpresa.TabIndex = 13
        '
        'chkGwMultEmpresa
        '
        Me.chkGwMultEmpresa.Location = New System.Drawing.Point(139, 50)
        Me.chkGwMultEmpresa.MenuManager = Me.RibbonControl1
        Me.chkGwMultEmpresa.Name = "chkGwMultEmpresa"
        Me.chkGwMultEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwMultEmpresa.Properties.Appearance.Options.UseFont = True
        Me.chkGwMultEmpresa.Properties.Caption = "Mult-Empresa"
        Me.chkGwMultEmpresa.Size = New System.Drawing.Size(107, 19)
        Me.chkGwMultEmpresa.TabIndex = 12
        '
        'txtGwCheckout
        '
        Me.txtGwCheckout.Location = New System.Drawing.Point(84, 50)
        Me.txtGwCheckout.MenuManager = Me.RibbonControl1
        Me.txtGwCheckout.Name = "txtGwCheckout"
        Me.txtGwCheckout.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwCheckout.Properties.Appearance.Options.UseFont = True
        Me.txtGwCheckout.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwCheckout.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwCheckout.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwCheckout.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwCheckout.Properties.MaxLength = 2
        Me.txtGwCheckout.Size = New System.Drawing.Size(48, 20)
        Me.txtGwCheckout.TabIndex = 11
        '
        'chkGwCheckout
        '
        Me.chkGwCheckout.Location = New System.Drawing.Point(4, 50)
        Me.chkGwCheckout.MenuManager = Me.RibbonControl1
        Me.chkGwCheckout.Name = "chkGwCheckout"
        Me.chkGwCheckout.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwCheckout.Properties.Appearance.Options.UseFont = True
        Me.chkGwCheckout.Properties.Caption = "Checkout"
        Me.chkGwCheckout.Size = New System.Drawing.Size(74, 19)
        Me.chkGwCheckout.TabIndex = 10
        '
        'txtGwConsultaPreco
        '
        Me.txtGwConsultaPreco.Location = New System.Drawing.Point(524, 25)
        Me.txtGwConsultaPreco.MenuManager = Me.RibbonControl1
        Me.txtGwConsultaPreco.Name = "txtGwConsultaPreco"
        Me.txtGwConsultaPreco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwConsultaPreco.Properties.Appearance.Options.UseFont = True
        Me.txtGwConsultaPreco.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwConsultaPreco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwConsultaPreco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwConsultaPreco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwConsultaPreco.Properties.MaxLength = 2
        Me.txtGwConsultaPreco.Size = New System.Drawing.Size(48, 20)
        Me.txtGwConsultaPreco.TabIndex = 9
        '
        'chkGwConsultaPreco
        '
        Me.chkGwConsultaPreco.Location = New System.Drawing.Point(417, 25)
        Me.chkGwConsultaPreco.MenuManager = Me.RibbonControl1
        Me.chkGwConsultaPreco.Name = "chkGwConsultaPreco"
        Me.chkGwConsultaPreco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwConsultaPreco.Properties.Appearance.Options.UseFont = True
        Me.chkGwConsultaPreco.Properties.Caption = "Consulta Preço"
        Me.chkGwConsultaPreco.Size = New System.Drawing.Size(115, 19)
        Me.chkGwConsultaPreco.TabIndex = 8
        '
        'txtGwTablet
        '
        Me.txtGwTablet.Location = New System.Drawing.Point(358, 25)
        Me.txtGwTablet.MenuManager = Me.RibbonControl1
        Me.txtGwTablet.Name = "txtGwTablet"
        Me.txtGwTablet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwTablet.Properties.Appearance.Options.UseFont = True
        Me.txtGwTablet.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwTablet.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwTablet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwTablet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwTablet.Properties.MaxLength = 2
        Me.txtGwTablet.Size = New System.Drawing.Size(48, 20)
        Me.txtGwTablet.TabIndex = 7
        '
        'chkGwTablet
        '
        Me.chkGwTablet.Location = New System.Drawing.Point(296, 25)
        Me.chkGwTablet.MenuManager = Me.RibbonControl1
        Me.chkGwTablet.Name = "chkGwTablet"
        Me.chkGwTablet.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwTablet.Properties.Appearance.Options.UseFont = True
        Me.chkGwTablet.Properties.Caption = "Tablet"
        Me.chkGwTablet.Size = New System.Drawing.Size(74, 19)
        Me.chkGwTablet.TabIndex = 6
        '
        'txtGwFast
        '
        Me.txtGwFast.Location = New System.Drawing.Point(242, 25)
        Me.txtGwFast.MenuManager = Me.RibbonControl1
        Me.txtGwFast.Name = "txtGwFast"
        Me.txtGwFast.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwFast.Properties.Appearance.Options.UseFont = True
        Me.txtGwFast.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwFast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwFast.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwFast.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwFast.Properties.MaxLength = 2
        Me.txtGwFast.Size = New System.Drawing.Size(48, 20)
        Me.txtGwFast.TabIndex = 5
        '
        'chkGwFast
        '
        Me.chkGwFast.Location = New System.Drawing.Point(172, 25)
        Me.chkGwFast.MenuManager = Me.RibbonControl1
        Me.chkGwFast.Name = "chkGwFast"
        Me.chkGwFast.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwFast.Properties.Appearance.Options.UseFont = True
        Me.chkGwFast.Properties.Caption = "Gw Fast"
        Me.chkGwFast.Size = New System.Drawing.Size(74, 19)
        Me.chkGwFast.TabIndex = 4
        '
        'txtGwTerminal
        '
        Me.txtGwTerminal.Location = New System.Drawing.Point(118, 24)
        Me.txtGwTerminal.MenuManager = Me.RibbonControl1
        Me.txtGwTerminal.Name = "txtGwTerminal"
        Me.txtGwTerminal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwTerminal.Properties.Appearance.Options.UseFont = True
        Me.txtGwTerminal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwTerminal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwTerminal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwTerminal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwTerminal.Properties.MaxLength = 2
        Me.txtGwTerminal.Size = New System.Drawing.Size(48, 20)
        Me.txtGwTerminal.TabIndex = 3
        '
        'chkGwMicroTerminal
        '
        Me.chkGwMicroTerminal.Location = New System.Drawing.Point(4, 24)
        Me.chkGwMicroTerminal.MenuManager = Me.RibbonControl1
        Me.chkGwMicroTerminal.Name = "chkGwMicroTerminal"
        Me.chkGwMicroTerminal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwMicroTerminal.Properties.Appearance.Options.UseFont = True
        Me.chkGwMicroTerminal.Properties.Caption = "Micro Terminal"
        Me.chkGwMicroTerminal.Size = New System.Drawing.Size(108, 19)
        Me.chkGwMicroTerminal.TabIndex = 2
        '
        'GroupControl20
        '
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.chkGwEcommerce)
        Me.GroupControl20.Controls.Add(Me.chkGwModoGerencial)
        Me.GroupControl20.Controls.Add(Me.txtGwDeliveryLancamento)
        Me.GroupControl20.Controls.Add(Me.chkGwDeliveryLancamento)
        Me.GroupControl20.Controls.Add(Me.txtGwCartaoLancamento)
        Me.GroupControl20.Controls.Add(Me.chkGwCartaoLancamento)
        Me.GroupControl20.Controls.Add(Me.txtGwMesaLancamento)
        Me.GroupControl20.Controls.Add(Me.chkGwMesaLancamento)
        Me.GroupControl20.Controls.Add(Me.txtGwBilheteiro)
        Me.GroupControl20.Controls.Add(Me.chkGwBilheteiro)
        Me.GroupControl20.Controls.Add(Me.txtGwBalcao)
        Me.GroupControl20.Controls.Add(Me.chkGwBalcao)
        Me.GroupControl20.Controls.Add(Me.txtGwDelivery)
        Me.GroupControl20.Controls.Add(Me.chkGwDelivery)
        Me.GroupControl20.Controls.Add(Me.txtGwCartao)
        Me.GroupControl20.Controls.Add(Me.chkGwCartao)
        Me.GroupControl20.Controls.Add(Me.txtGwMesa)
        Me.GroupControl20.Controls.Add(Me.chkGwMesa)
        Me.GroupControl20.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(634, 126)
        Me.GroupControl20.TabIndex = 0
        Me.GroupControl20.Text = "Setor Vendas"
        '
        'chkGwEcommerce
        '
        Me.chkGwEcommerce.Location = New System.Drawing.Point(132, 40)
        Me.chkGwEcommerce.MenuManager = Me.RibbonControl1
        Me.chkGwEcommerce.Name = "chkGwEcommerce"
        Me.chkGwEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwEcommerce.Properties.Appearance.Options.UseFont = True
        Me.chkGwEcommerce.Properties.Caption = "Ecommerce"
        Me.chkGwEcommerce.Size = New System.Drawing.Size(120, 19)
        Me.chkGwEcommerce.TabIndex = 17
        '
        'chkGwModoGerencial
        '
        Me.chkGwModoGerencial.Location = New System.Drawing.Point(6, 40)
        Me.chkGwModoGerencial.MenuManager = Me.RibbonControl1
        Me.chkGwModoGerencial.Name = "chkGwModoGerencial"
        Me.chkGwModoGerencial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwModoGerencial.Properties.Appearance.Options.UseFont = True
        Me.chkGwModoGerencial.Properties.Caption = "Modo Gerencial"
        Me.chkGwModoGerencial.Size = New System.Drawing.Size(120, 19)
        Me.chkGwModoGerencial.TabIndex = 16
        '
        'txtGwDeliveryLancamento
        '
        Me.txtGwDeliveryLancamento.Location = New System.Drawing.Point(524, 92)
        Me.txtGwDeliveryLancamento.MenuManager = Me.RibbonControl1
        Me.txtGwDeliveryLancamento.Name = "txtGwDeliveryLancamento"
        Me.txtGwDeliveryLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwDeliveryLancamento.Properties.Appearance.Options.UseFont = True
        Me.txtGwDeliveryLancamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwDeliveryLancamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwDeliveryLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwDeliveryLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwDeliveryLancamento.Properties.MaxLength = 2
        Me.txtGwDeliveryLancamento.Size = New System.Drawing.Size(48, 20)
        Me.txtGwDeliveryLancamento.TabIndex = 15
        '
        'chkGwDeliveryLancamento
        '
        Me.chkGwDeliveryLancamento.Location = New System.Drawing.Point(376, 92)
        Me.chkGwDeliveryLancamento.MenuManager = Me.RibbonControl1
        Me.chkGwDeliveryLancamento.Name = "chkGwDeliveryLancamento"
        Me.chkGwDeliveryLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwDeliveryLancamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwDeliveryLancamento.Properties.Caption = "Delivery Lançamento"
        Me.chkGwDeliveryLancamento.Size = New System.Drawing.Size(149, 19)
        Me.chkGwDeliveryLancamento.TabIndex = 14
        '
        'txtGwCartaoLancamento
        '
        Me.txtGwCartaoLancamento.Location = New System.Drawing.Point(322, 92)
        Me.txtGwCartaoLancamento.MenuManager = Me.RibbonControl1
        Me.txtGwCartaoLancamento.Name = "txtGwCartaoLancamento"
        Me.txtGwCartaoLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwCartaoLancamento.Properties.Appearance.Options.UseFont = True
        Me.txtGwCartaoLancamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwCartaoLancamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwCartaoLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwCartaoLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwCartaoLancamento.Properties.MaxLength = 2
        Me.txtGwCartaoLancamento.Size = New System.Drawing.Size(48, 20)
        Me.txtGwCartaoLancamento.TabIndex = 13
        '
        'chkGwCartaoLancamento
        '
        Me.chkGwCartaoLancamento.Location = New System.Drawing.Point(186, 92)
        Me.chkGwCartaoLancamento.MenuManager = Me.RibbonControl1
        Me.chkGwCartaoLancamento.Name = "chkGwCartaoLancamento"
        Me.chkGwCartaoLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwCartaoLancamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwCartaoLancamento.Properties.Caption = "Cartão Lançamento"
        Me.chkGwCartaoLancamento.Size = New System.Drawing.Size(139, 19)
        Me.chkGwCartaoLancamento.TabIndex = 12
        '
        'txtGwMesaLancamento
        '
        Me.txtGwMesaLancamento.Location = New System.Drawing.Point(132, 91)
        Me.txtGwMesaLancamento.MenuManager = Me.RibbonControl1
        Me.txtGwMesaLancamento.Name = "txtGwMesaLancamento"
        Me.txtGwMesaLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwMesaLancamento.Properties.Appearance.Options.UseFont = True
        Me.txtGwMesaLancamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwMesaLancamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwMesaLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwMesaLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwMesaLancamento.Properties.MaxLength = 2
        Me.txtGwMesaLancamento.Size = New System.Drawing.Size(48, 20)
        Me.txtGwMesaLancamento.TabIndex = 11
        '
        'chkGwMesaLancamento
        '
        Me.chkGwMesaLancamento.Location = New System.Drawing.Point(4, 90)
        Me.chkGwMesaLancamento.MenuManager = Me.RibbonControl1
        Me.chkGwMesaLancamento.Name = "chkGwMesaLancamento"
        Me.chkGwMesaLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwMesaLancamento.Properties.Appearance.Options.UseFont = True
        Me.chkGwMesaLancamento.Properties.Caption = "Mesa Lançamento"
        Me.chkGwMesaLancamento.Size = New System.Drawing.Size(131, 19)
        Me.chkGwMesaLancamento.TabIndex = 10
        '
        'txtGwBilheteiro
        '
        Me.txtGwBilheteiro.Location = New System.Drawing.Point(568, 64)
        Me.txtGwBilheteiro.MenuManager = Me.RibbonControl1
        Me.txtGwBilheteiro.Name = "txtGwBilheteiro"
        Me.txtGwBilheteiro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwBilheteiro.Properties.Appearance.Options.UseFont = True
        Me.txtGwBilheteiro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwBilheteiro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwBilheteiro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwBilheteiro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwBilheteiro.Properties.MaxLength = 2
        Me.txtGwBilheteiro.Size = New System.Drawing.Size(48, 20)
        Me.txtGwBilheteiro.TabIndex = 9
        '
        'chkGwBilheteiro
        '
        Me.chkGwBilheteiro.Location = New System.Drawing.Point(486, 66)
        Me.chkGwBilheteiro.MenuManager = Me.RibbonControl1
        Me.chkGwBilheteiro.Name = "chkGwBilheteiro"
    End Sub

End Class
