Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_perfil))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.chk_balanco.Visible = False
        Me.chk_conciliacao_caixa.Location = New System.Drawing.Point(9, 88)
        Me.chk_conciliacao_caixa.MenuManager = Me.RibbonControl1
        Me.chk_conciliacao_caixa.Name = "chk_conciliacao_caixa"
        Me.chk_conciliacao_caixa.Properties.Caption = "Conciliação de caixa"
        Me.chk_conciliacao_caixa.Size = New System.Drawing.Size(192, 19)
        Me.chk_conciliacao_caixa.TabIndex = 47
        Me.chk_aporte_emprestimo.Location = New System.Drawing.Point(9, 63)
        Me.chk_aporte_emprestimo.MenuManager = Me.RibbonControl1
        Me.chk_aporte_emprestimo.Name = "chk_aporte_emprestimo"
        Me.chk_aporte_emprestimo.Properties.Caption = "Aporte/ empréstimo"
        Me.chk_aporte_emprestimo.Size = New System.Drawing.Size(192, 19)
        Me.chk_aporte_emprestimo.TabIndex = 46
        Me.chk_descompensacao_contas.Location = New System.Drawing.Point(9, 113)
        Me.chk_descompensacao_contas.MenuManager = Me.RibbonControl1
        Me.chk_descompensacao_contas.Name = "chk_descompensacao_contas"
        Me.chk_descompensacao_contas.Properties.Caption = "Decompensação de contas"
        Me.chk_descompensacao_contas.Size = New System.Drawing.Size(192, 19)
        Me.chk_descompensacao_contas.TabIndex = 45
        Me.chk_acertos_bancarios.Location = New System.Drawing.Point(9, 13)
        Me.chk_acertos_bancarios.MenuManager = Me.RibbonControl1
        Me.chk_acertos_bancarios.Name = "chk_acertos_bancarios"
        Me.chk_acertos_bancarios.Properties.Caption = "Acertos bancários"
        Me.chk_acertos_bancarios.Size = New System.Drawing.Size(192, 19)
        Me.chk_acertos_bancarios.TabIndex = 44
        Me.chk_transferencia_bancaria.Location = New System.Drawing.Point(207, 38)
        Me.chk_transferencia_bancaria.MenuManager = Me.RibbonControl1
        Me.chk_transferencia_bancaria.Name = "chk_transferencia_bancaria"
        Me.chk_transferencia_bancaria.Properties.Caption = "Transferência bancária"
        Me.chk_transferencia_bancaria.Size = New System.Drawing.Size(156, 19)
        Me.chk_transferencia_bancaria.TabIndex = 43
        Me.chk_antecipacao_recebiveis.Location = New System.Drawing.Point(9, 38)
        Me.chk_antecipacao_recebiveis.MenuManager = Me.RibbonControl1
        Me.chk_antecipacao_recebiveis.Name = "chk_antecipacao_recebiveis"
        Me.chk_antecipacao_recebiveis.Properties.Caption = "Antecipação de recebíveis"
        Me.chk_antecipacao_recebiveis.Size = New System.Drawing.Size(192, 19)
        Me.chk_antecipacao_recebiveis.TabIndex = 42
        Me.chk_gerenciamento_contas.Location = New System.Drawing.Point(9, 138)
        Me.chk_gerenciamento_contas.MenuManager = Me.RibbonControl1
        Me.chk_gerenciamento_contas.Name = "chk_gerenciamento_contas"
        Me.chk_gerenciamento_contas.Properties.Caption = "Gerenciamento de contas"
        Me.chk_gerenciamento_contas.Size = New System.Drawing.Size(156, 19)
        Me.chk_gerenciamento_contas.TabIndex = 41
        '
        'Aba_Gestor_Status
        '
        Me.Aba_Gestor_Status.Controls.Add(Me.chk_acesso_geral_status)
        Me.Aba_Gestor_Status.Controls.Add(Me.chk_faturamento_compras)
        Me.Aba_Gestor_Status.Controls.Add(Me.chk_visualizar_receitas_despesas_pendentes_ano)
        Me.Aba_Gestor_Status.Controls.Add(Me.chk_visualizar_receitas_despesas_realizada_ano)
        Me.Aba_Gestor_Status.Name = "Aba_Gestor_Status"
        Me.Aba_Gestor_Status.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Gestor_Status.Text = "Gestor de Status"
        '
        'chk_acesso_geral_status
        '
        Me.chk_acesso_geral_status.Location = New System.Drawing.Point(3, 19)
        Me.chk_acesso_geral_status.MenuManager = Me.RibbonControl1
        Me.chk_acesso_geral_status.Name = "chk_acesso_geral_status"
        Me.chk_acesso_geral_status.Properties.Caption = "Acesso geral a todos os status"
        Me.chk_acesso_geral_status.Size = New System.Drawing.Size(247, 19)
        Me.chk_acesso_geral_status.TabIndex = 44
        '
        'chk_faturamento_compras
        '
        Me.chk_faturamento_compras.Location = New System.Drawing.Point(3, 44)
        Me.chk_faturamento_compras.MenuManager = Me.RibbonControl1
        Me.chk_faturamento_compras.Name = "chk_faturamento_compras"
        Me.chk_faturamento_compras.Properties.Caption = "Faturamento X Compras"
        Me.chk_faturamento_compras.Size = New System.Drawing.Size(247, 19)
        Me.chk_faturamento_compras.TabIndex = 43
        '
        'chk_visualizar_receitas_despesas_pendentes_ano
        '
        Me.chk_visualizar_receitas_despesas_pendentes_ano.Location = New System.Drawing.Point(3, 69)
        Me.chk_visualizar_receitas_despesas_pendentes_ano.MenuManager = Me.RibbonControl1
        Me.chk_visualizar_receitas_despesas_pendentes_ano.Name = "chk_visualizar_receitas_despesas_pendentes_ano"
        Me.chk_visualizar_receitas_despesas_pendentes_ano.Properties.Caption = "Visualizar receitas X Despesas pendentes ano"
        Me.chk_visualizar_receitas_despesas_pendentes_ano.Size = New System.Drawing.Size(247, 19)
        Me.chk_visualizar_receitas_despesas_pendentes_ano.TabIndex = 42
        '
        'chk_visualizar_receitas_despesas_realizada_ano
        '
        Me.chk_visualizar_receitas_despesas_realizada_ano.Location = New System.Drawing.Point(3, 94)
        Me.chk_visualizar_receitas_despesas_realizada_ano.MenuManager = Me.RibbonControl1
        Me.chk_visualizar_receitas_despesas_realizada_ano.Name = "chk_visualizar_receitas_despesas_realizada_ano"
        Me.chk_visualizar_receitas_despesas_realizada_ano.Properties.Caption = "Visualizar receitas X Despesas realizada ano"
        Me.chk_visualizar_receitas_despesas_realizada_ano.Size = New System.Drawing.Size(247, 19)
        Me.chk_visualizar_receitas_despesas_realizada_ano.TabIndex = 41
        '
        'Aba_Controle_Empresas
        '
        Me.Aba_Controle_Empresas.Controls.Add(Me.btnTirarSelecaoEmpresas)
        Me.Aba_Controle_Empresas.Controls.Add(Me.btnSelecionaTodasEmpresas)
        Me.Aba_Controle_Empresas.Controls.Add(Me.grdControleEmpresas)
        Me.Aba_Controle_Empresas.Name = "Aba_Controle_Empresas"
        Me.Aba_Controle_Empresas.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Controle_Empresas.Text = "Controle de Empresas"
        '
        'btnTirarSelecaoEmpresas
        '
        Me.btnTirarSelecaoEmpresas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTirarSelecaoEmpresas.Appearance.Options.UseFont = True
        Me.btnTirarSelecaoEmpresas.Image = CType(resources.GetObject("btnTirarSelecaoEmpresas.Image"), System.Drawing.Image)
        Me.btnTirarSelecaoEmpresas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTirarSelecaoEmpresas.Location = New System.Drawing.Point(67, 3)
        Me.btnTirarSelecaoEmpresas.Name = "btnTirarSelecaoEmpresas"
        Me.btnTirarSelecaoEmpresas.Size = New System.Drawing.Size(34, 25)
        Me.btnTirarSelecaoEmpresas.TabIndex = 39
        Me.btnTirarSelecaoEmpresas.ToolTip = "Tirar a seleção de todas as empresas"
        Me.btnTirarSelecaoEmpresas.Visible = False
        '
        'btnSelecionaTodasEmpresas
        '
        Me.btnSelecionaTodasEmpresas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSelecionaTodasEmpresas.Appearance.Options.UseFont = True
        Me.btnSelecionaTodasEmpresas.Image = CType(resources.GetObject("btnSelecionaTodasEmpresas.Image"), System.Drawing.Image)
        Me.btnSelecionaTodasEmpresas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelecionaTodasEmpresas.Location = New System.Drawing.Point(27, 3)
        Me.btnSelecionaTodasEmpresas.Name = "btnSelecionaTodasEmpresas"
        Me.btnSelecionaTodasEmpresas.Size = New System.Drawing.Size(34, 25)
        Me.btnSelecionaTodasEmpresas.TabIndex = 38
        Me.btnSelecionaTodasEmpresas.ToolTip = "Seleciona todas as empresas da lista"
        Me.btnSelecionaTodasEmpresas.Visible = False
        '
        'grdControleEmpresas
        '
        Me.grdControleEmpresas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControleEmpresas.Location = New System.Drawing.Point(0, 0)
        Me.grdControleEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControleEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControleEmpresas.Name = "grdControleEmpresas"
        Me.grdControleEmpresas.Size = New System.Drawing.Size(974, 207)
        Me.grdControleEmpresas.TabIndex = 0
        Me.grdControleEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControleEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        '
        'Aba_Bilheiro
        '
        Me.Aba_Bilheiro.Controls.Add(Me.chk_bilheteiro_gerar_ingresso)
        Me.Aba_Bilheiro.Name = "Aba_Bilheiro"
        Me.Aba_Bilheiro.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Bilheiro.Text = "Bilheteiro"
        '
        'chk_bilheteiro_gerar_ingresso
        '
        Me.chk_bilheteiro_gerar_ingresso.Location = New System.Drawing.Point(3, 19)
        Me.chk_bilheteiro_gerar_ingresso.MenuManager = Me.RibbonControl1
        Me.chk_bilheteiro_gerar_ingresso.Name = "chk_bilheteiro_gerar_ingresso"
        Me.chk_bilheteiro_gerar_ingresso.Properties.Caption = "Permitir Gerar Ingresso"
        Me.chk_bilheteiro_gerar_ingresso.Size = New System.Drawing.Size(208, 19)
        Me.chk_bilheteiro_gerar_ingresso.TabIndex = 52
        '
        'Aba_Imposto
        '
        Me.Aba_Imposto.Controls.Add(Me.chk_IssMunicipal)
        Me.Aba_Imposto.Controls.Add(Me.chk_IssFederal)
        Me.Aba_Imposto.Controls.Add(Me.chk_NaturezaOperacao)
        Me.Aba_Imposto.Controls.Add(Me.chk_Ncm)
        Me.Aba_Imposto.Controls.Add(Me.chk_Cfop)
        Me.Aba_Imposto.Controls.Add(Me.chk_RegimeTributario)
        Me.Aba_Imposto.Name = "Aba_Imposto"
        Me.Aba_Imposto.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Imposto.Text = "Imposto"
        '
        'chk_IssMunicipal
        '
        Me.chk_IssMunicipal.Location = New System.Drawing.Point(3, 144)
        Me.chk_IssMunicipal.MenuManager = Me.RibbonControl1
        Me.chk_IssMunicipal.Name = "chk_IssMunicipal"
        Me.chk_IssMunicipal.Properties.Caption = "Iss Municipal"
        Me.chk_IssMunicipal.Size = New System.Drawing.Size(208, 19)
        Me.chk_IssMunicipal.TabIndex = 58
        '
        'chk_IssFederal
        '
        Me.chk_IssFederal.Location = New System.Drawing.Point(3, 119)
        Me.chk_IssFederal.MenuManager = Me.RibbonControl1
        Me.chk_IssFederal.Name = "chk_IssFederal"
        Me.chk_IssFederal.Properties.Caption = "Iss Federal"
        Me.chk_IssFederal.Size = New System.Drawing.Size(208, 19)
        Me.chk_IssFederal.TabIndex = 57
        '
        'chk_NaturezaOperacao
        '
        Me.chk_NaturezaOperacao.Location = New System.Drawing.Point(3, 94)
        Me.chk_NaturezaOperacao.MenuManager = Me.RibbonControl1
        Me.chk_NaturezaOperacao.Name = "chk_NaturezaOperacao"
        Me.chk_NaturezaOperacao.Properties.Caption = "Natureza Operação"
        Me.chk_NaturezaOperacao.Size = New System.Drawing.Size(208, 19)
        Me.chk_NaturezaOperacao.TabIndex = 56
        '
        'chk_Ncm
        '
        Me.chk_Ncm.Location = New System.Drawing.Point(3, 69)
        Me.chk_Ncm.MenuManager = Me.RibbonControl1
        Me.chk_Ncm.Name = "chk_Ncm"
        Me.chk_Ncm.Properties.Caption = "Ncm"
        Me.chk_Ncm.Size = New System.Drawing.Size(208, 19)
        Me.chk_Ncm.TabIndex = 55
        '
        'chk_Cfop
        '
        Me.chk_Cfop.Location = New System.Drawing.Point(3, 44)
        Me.chk_Cfop.MenuManager = Me.RibbonControl1
        Me.chk_Cfop.Name = "chk_Cfop"
        Me.chk_Cfop.Properties.Caption = "Cfop"
        Me.chk_Cfop.Size = New System.Drawing.Size(208, 19)
        Me.chk_Cfop.TabIndex = 54
        '
        'chk_RegimeTributario
        '
        Me.chk_RegimeTributario.Location = New System.Drawing.Point(3, 19)
        Me.chk_RegimeTributario.MenuManager = Me.RibbonControl1
        Me.chk_RegimeTributario.Name = "chk_RegimeTributario"
        Me.chk_RegimeTributario.Properties.Caption = "Regime Tributário"
        Me.chk_RegimeTributario.Size = New System.Drawing.Size(208, 19)
        Me.chk_RegimeTributario.TabIndex = 53
        '
        'Aba_Arquivo_Digital
        '
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkArquivoModificar)
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkArquivoMovimentar)
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkIncluirArquivo)
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkExcluirArquivo)
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkVisualizarArquivo)
        Me.Aba_Arquivo_Digital.Controls.Add(Me.chkCadastroArquivo)
        Me.Aba_Arquivo_Digital.Name = "Aba_Arquivo_Digital"
        Me.Aba_Arquivo_Digital.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Arquivo_Digital.Text = "Cadastro Arq. Dig."
        '
        'chkArquivoModificar
        '
        Me.chkArquivoModificar.Location = New System.Drawing.Point(3, 119)
        Me.chkArquivoModificar.MenuManager = Me.RibbonControl1
        Me.chkArquivoModificar.Name = "chkArquivoModificar"
        Me.chkArquivoModificar.Properties.Caption = "Modificar Documento"
        Me.chkArquivoModificar.Size = New System.Drawing.Size(171, 19)
        Me.chkArquivoModificar.TabIndex = 5
        '
        'chkArquivoMovimentar
        '
        Me.chkArquivoMovimentar.Location = New System.Drawing.Point(3, 94)
        Me.chkArquivoMovimentar.MenuManager = Me.RibbonControl1
        Me.chkArquivoMovimentar.Name = "chkArquivoMovimentar"
        Me.chkArquivoMovimentar.Properties.Caption = "Movimentar Documento"
        Me.chkArquivoMovimentar.Size = New System.Drawing.Size(171, 19)
        Me.chkArquivoMovimentar.TabIndex = 4
        '
        'chkIncluirArquivo
        '
        Me.chkIncluirArquivo.Location = New System.Drawing.Point(3, 69)
        Me.chkIncluirArquivo.MenuManager = Me.RibbonControl1
        Me.chkIncluirArquivo.Name = "chkIncluirArquivo"
        Me.chkIncluirArquivo.Properties.Caption = "Incluir Documento"
        Me.chkIncluirArquivo.Size = New System.Drawing.Size(171, 19)
        Me.chkIncluirArquivo.TabIndex = 3
        '
        'chkExcluirArquivo
        '
        Me.chkExcluirArquivo.Location = New System.Drawing.Point(3, 44)
        Me.chkExcluirArquivo.MenuManager = Me.RibbonControl1
        Me.chkExcluirArquivo.Name = "chkExcluirArquivo"
        Me.chkExcluirArquivo.Properties.Caption = "Excluir Documento"
        Me.chkExcluirArquivo.Size = New System.Drawing.Size(171, 19)
        Me.chkExcluirArquivo.TabIndex = 2
        '
        'chkVisualizarArquivo
        '
        Me.chkVisualizarArquivo.Location = New System.Drawing.Point(3, 144)
        Me.chkVisualizarArquivo.MenuManager = Me.RibbonControl1
        Me.chkVisualizarArquivo.Name = "chkVisualizarArquivo"
        Me.chkVisualizarArquivo.Properties.Caption = "Visualizar Documento"
        Me.chkVisualizarArquivo.Size = New System.Drawing.Size(171, 19)
        Me.chkVisualizarArquivo.TabIndex = 1
        '
        'chkCadastroArquivo
        '
        Me.chkCadastroArquivo.Location = New System.Drawing.Point(3, 19)
        Me.chkCadastroArquivo.MenuManager = Me.RibbonControl1
        Me.chkCadastroArquivo.Name = "chkCadastroArquivo"
        Me.chkCadastroArquivo.Properties.Caption = "Cadastro de Arquivo"
        Me.chkCadastroArquivo.Size = New System.Drawing.Size(171, 19)
        Me.chkCadastroArquivo.TabIndex = 0
        '
        'grdControlUsuarios
        '
        Me.grdControlUsuarios.Location = New System.Drawing.Point(13, 443)
        Me.grdControlUsuarios.MainView = Me.grdViewUsuario
        Me.grdControlUsuarios.MenuManager = Me.RibbonControl1
        Me.grdControlUsuarios.Name = "grdControlUsuarios"
        Me.grdControlUsuarios.Size = New System.Drawing.Size(979, 158)
        Me.grdControlUsuarios.TabIndex = 15
        Me.grdControlUsuarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewUsuario})
        '
        'grdViewUsuario
        '
        Me.grdViewUsuario.GridControl = Me.grdControlUsuarios
        Me.grdViewUsuario.Name = "grdViewUsuario"
        Me.grdViewUsuario.OptionsView.ShowGroupPanel = False
        '
        'chk_perfil_master
        '
        Me.chk_perfil_master.Location = New System.Drawing.Point(8, 132)
        Me.chk_perfil_master.MenuManager = Me.RibbonControl1
        Me.chk_perfil_master.Name = "chk_perfil_master"
        Me.chk_perfil_master.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_perfil_master.Properties.Appearance.Options.UseFont = True
        Me.chk_perfil_master.Properties.Caption = "Perfil Master"
        Me.chk_perfil_master.Size = New System.Drawing.Size(112, 20)
        ToolTipTitleItem3.Text = "Gw"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Habilitando esta opção Somente os usuários" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master poderão visualizar todos os Perfis " &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cadastrados."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Controle de Perfil"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.chk_perfil_master.SuperTip = SuperToolTip3
        Me.chk_perfil_master.TabIndex = 42
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'chkFianceiroDepartamento
        '
        Me.chkFianceiroDepartamento.Location = New System.Drawing.Point(635, 179)
        Me.chkFianceiroDepartamento.MenuManager = Me.RibbonControl1
        Me.chkFianceiroDepartamento.Name = "chkFianceiroDepartamento"
        Me.chkFianceiroDepartamento.Properties.Caption = "Permitir Cadastrar Departamento"
        Me.chkFianceiroDepartamento.Size = New System.Drawing.Size(208, 19)
        Me.chkFianceiroDepartamento.TabIndex = 60
        '
        'chkOrcamentoGestor
        '
        Me.chkOrcamentoGestor.Location = New System.Drawing.Point(223, 169)
        Me.chkOrcamentoGestor.MenuManager = Me.RibbonControl1
        Me.chkOrcamentoGestor.Name = "chkOrcamentoGestor"
        Me.chkOrcamentoGestor.Properties.Caption = "Permitir Acesso ao Gestor"
        Me.chkOrcamentoGestor.Size = New System.Drawing.Size(214, 19)
        Me.chkOrcamentoGestor.TabIndex = 54
        '
        'chkOrcamentoCancelar
        '
        Me.chkOrcamentoCancelar.Location = New System.Drawing.Point(460, 19)
        Me.chkOrcamentoCancelar.MenuManager = Me.RibbonControl1
        Me.chkOrcamentoCancelar.Name = "chkOrcamentoCancelar"
        Me.chkOrcamentoCancelar.Properties.Caption = "Permitir Cancela Orçamento"
        Me.chkOrcamentoCancelar.Size = New System.Drawing.Size(214, 19)
        Me.chkOrcamentoCancelar.TabIndex = 55
        '
        'frm_cadastro_perfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 632)
        Me.Controls.Add(Me.chk_perfil_master)
        Me.Controls.Add(Me.grdControlUsuarios)
        Me.Controls.Add(Me.cboPerfil)
        Me.Controls.Add(Me.Tab_Perfil)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_cadastro_perfil"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perfil"
        CType(Me.cboPerfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Perfil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Perfil.ResumeLayout(false)
        Me.Aba_Estoque.ResumeLayout(false)
        CType(Me.grdControlEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_transferencia_solicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_requisicao_solicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_solicitacao_transferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_solicitacao_mercadoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_rastreamento_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_requisicao_setor_consumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_validade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_transferencia_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_inventario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_producao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_requisicao_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_setores_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_validade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_expedicao_produto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permite_acesso_ficha_kardex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_transferencia_entre_estoques.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_produto_producao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_gerar_inventario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_requisicao_mercadorias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Cadastro.ResumeLayout(false)
        CType(Me.chk_Transportadora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_markup_cadastro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Codigo_Cest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_ReajustePreco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_TabelaPreco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArquivoFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_ramo_atividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_tipo_contato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_setor_contato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_modelo_etiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_categoria_tributacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_mala_direta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_categoria_cliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerar_codigo_barras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_markup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_comissao_orcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_exportacao_cadastro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_fornecedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_setor_estoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_servico_atendimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_bancos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_plano_conta_despesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_plano_conta_receita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_unidades.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_ficha_tecnica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_desconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_observacoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_perfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_recebimentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_clientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_produtos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_setores_impressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_grupo_subgrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_entregadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_usuarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Configuracoes.ResumeLayout(false)
        CType(Me.chk_configuracoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Vendas.ResumeLayout(false)
        CType(Me.chk_imprimir_resumo_movimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlterarQuantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_baixa_servico_menor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_transferencia_movimento_mesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_bloquear_desbloquear_cartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_receber_cortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_alterar_status_portal_ecommerce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_somente_controle_eventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_calendario_vendas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_reabertura_mesa_cartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_pos_wifi_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_mapa_cartoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_visualizar_cupons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cancelarultimo_cupom_recebido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_incluir_troco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_area_administrativa_tef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_tranferencia_comanda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cancelamento_comanda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_reimprimir_fechamento_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_fechamento_servico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_excluir_produto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_realizar_retirada_pagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_central_delivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_visualizar_comissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_visualizar_movimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_transferencia_mesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_aplicar_desconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_fechamento_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_abertura_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_caixa_delivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Relatorio_Vendas.ResumeLayout(false)
        CType(Me.chk_Produto_Nao_Vendido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_resumo_movimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_cortesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_couvert_medio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_vendas_compras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_troco_extra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_produtos_cancelados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_descontos_realizados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_recebimentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_pegamentos_retiradas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_reabertura_mesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_produtos_transferidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_mesas_fechadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_controle_pendura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_servico_taxas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_vendas_produto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Relatorio_Cadastro.ResumeLayout(false)
        CType(Me.chk_cadastro_produtos_venda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_cliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_formar_recebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_entregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_operadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_grupo_sub.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastro_observacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Financeiro.ResumeLayout(false)
        CType(Me.chk_Feriados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Carteira_Bancaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerente_virtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_financeiro_markup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_ponto_equilibrio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_configuracao_dre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_markup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_gravacao_comissoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_visualizar_vendedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_comissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_venda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_livro_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_lixeira_sistema.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_controle_aporte_emprestimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_efetuar_conciliacao_caixas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_realizar_antecipacao_recebiveis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_fluxo_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acesso_provisionamento_conta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_excluir_conta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_compensar_conta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_lancamento_credito_debito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Assistencia.ResumeLayout(false)
        CType(Me.chk_permitir_cadastrar_tabela_preco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastrar_centro_custo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastrar_historico_ocorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastro_os.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastrar_setores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_visualizar_agenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_excluir_os.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_baixo_os.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_incluir_lista_tecnicos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_central_suporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_NFE.ResumeLayout(false)
        CType(Me.chk_Nfe_Gestor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Permitir_Inutilizar_Numeracao_NFE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Permitir_Carta_Correcao_NFE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_excluir_NFE_emitida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Permite_Emitir_NFE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Configura_NFE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Gw.ResumeLayout(false)
        CType(Me.chk_permitir_alterar_sugestoes_erros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastro_revenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_cadastro_forma_pgto_revenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_calendario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_operacoes_administrativas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_valores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_acesso_gestor_Gw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Documentos.ResumeLayout(false)
        CType(Me.chk_permitir_visualizar_documentos_todos_usuarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_criacao_documentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Orcamento.ResumeLayout(false)
        CType(Me.chk_orcamentoVisualizarResumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_OrcamentoExcluirTrans.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_OrcamentoEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOrcamentoTransferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_evento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_lancamento_receitas_despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_controle_entrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gestor_Os.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastrar_ordem_servico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cadastrar_local_evento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerar_contrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_permitir_visualizar_todos_orcamentos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerar_orcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Compras.ResumeLayout(false)
        CType(Me.chk_compras_pedido_avulso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_compras_cancelar_pedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_compras_autoriza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_notas_fiscais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_cotacoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_relatorio_solicitacoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_analise_compra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerenciamento_notas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_entrada_nota_fiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_emissao_nota_fiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_calendario_contas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_cotacao_compras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_solicitacao_compras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_requisicao_compras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Relatorio_Financeiro.ResumeLayout(false)
        CType(Me.chk_ReceitasDespesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_taxa_cartao_ticket_boleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_balanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_conciliacao_caixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_aporte_emprestimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_descompensacao_contas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_acertos_bancarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_transferencia_bancaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_antecipacao_recebiveis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_gerenciamento_contas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Gestor_Status.ResumeLayout(false)
        CType(Me.chk_acesso_geral_status.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_faturamento_compras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_visualizar_receitas_despesas_pendentes_ano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_visualizar_receitas_despesas_realizada_ano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Controle_Empresas.ResumeLayout(false)
        CType(Me.grdControleEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Bilheiro.ResumeLayout(false)
        CType(Me.chk_bilheteiro_gerar_ingresso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Imposto.ResumeLayout(false)
        CType(Me.chk_IssMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_IssFederal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_NaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Ncm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Cfop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_RegimeTributario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Arquivo_Digital.ResumeLayout(false)
        CType(Me.chkArquivoModificar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArquivoMovimentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcluirArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVisualizarArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCadastroArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_perfil_master.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFianceiroDepartamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOrcamentoGestor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOrcamentoCancelar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub

End Class
