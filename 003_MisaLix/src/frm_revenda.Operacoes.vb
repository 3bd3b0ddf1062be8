Partial Class frm_revenda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Listas"
    Public Sub CarregaListaHistorico()
        Try
            If IsNothing(revenda) Then revenda = New cls_revenda()
            grdControlHistorico.DataSource = revenda.CarregaListaHistorico()
            revenda = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Public Sub CarregaListaContato(ByVal codigoRevenda As String)
        Try
            grdControlContatos.DataSource = Nothing
            If Not IsNumeric(codigoRevenda) Then Exit Sub
            cadastroContato = New cls_cadastro_contato With {.IdLojaCadastro = Idloja, .IdSetorCadastro = CDbl(codigoRevenda), .Setor = SetorCadastroContatos.revenda}
            Dim contatos As DataTable = cadastroContato.CarregaInformacoesContato()
            contatos.Columns("id").ColumnName = "idContato"
            contatos.Columns("Ddd").ColumnName = "DDD"
            grdControlContatos.DataSource = contatos
            cadastroContato = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub
#End Region

#Region "Novo / Gravar / Excluir"
    Public Sub Novo()
        limpaDadosGerais()
        limpaCamposContato()
        limpaPlanos()
        grdControlContatos.DataSource = Nothing
        tabControlRevenda.SelectedTabPage = aba_DadosGerais
        txtFantasia.Select()
    End Sub

    ''' <summary>Grava a revenda da tela (e o contato digitado, quando há nome, cargo e telefone).</summary>
    Public Sub Gravar()
        Try
            If Trim(txtFantasia.Text) = "" Or Trim(txtRazao.Text) = "" Then
                MsgBox("Necessário informar a fantasia e a razão social da revenda,operação cancelada!", vbCritical, "Gw")
                txtFantasia.Focus()
                Exit Sub
            End If
            If Trim(txtCNPJ.Text) = "" Then
                MsgBox("Necessário informar o CNPJ da revenda,operação cancelada!", vbCritical, "Gw")
                txtCNPJ.Focus()
                Exit Sub
            End If
            revenda = New cls_revenda With {.idLoja = Idloja, .id = Val(txtCodigoRevenda.Text), .tipo_empresa = cboTipoEmpresa.Text,
                .fantasia = Trim(RemoveAcentos(UCase(txtFantasia.Text))), .razao = Trim(RemoveAcentos(UCase(txtRazao.Text))), .cep = txtCEP.Text,
                .endereco = Trim(RemoveAcentos(UCase(txtEndereco.Text))), .numero = txtNumero.Text, .complemento = Trim(RemoveAcentos(UCase(txtComplemento.Text))),
                .referencia = Trim(RemoveAcentos(UCase(txtReferencia.Text))), .bairro = Trim(RemoveAcentos(UCase(txtBairro.Text))), .cidade = Trim(RemoveAcentos(UCase(txtCidade.Text))),
                .estado = cboEstado.Text, .uf = cboEstado.Text, .dddfixo = txtDDD.Text, .telefone = txtTelefone.Text, .dddcel = txtDDDCelular.Text, .celular = txtCelular.Text,
                .email = txtEmail.Text, .observacao = txtObservacao.Text, .latlog = lblLatLong.Text, .desativado = chkDesativado.Checked, .cnpj = txtCNPJ.Text,
                .inscricao_estadual = txtInscricaoEstadual.Text, .inscricao_municipal = txtInscricaoMunicipal.Text, .plano1 = txtPlano1.Text, .plano2 = txtPlano2.Text,
                .plano3 = txtPlano3.Text, .plano4 = txtPlano4.Text, .tabela_preco = cboTabelaPreco.Text, .IdContato = Val(txtidContato.Text), .TipoContato = cboTipoContato.Text,
                .DDContato = txtDDDContato.Text, .TelefoneContato = txtTelefoneContato.Text, .RamalContato = txtRamalContato.Text, .EmailContato = txtEmailContato.Text,
                .RedeSocialContato = txtRedeSocialContato.Text, .NomeContato = txtNomeContato.Text}
            If revenda.VerificaCNPJ() Then
                MsgBox("Já existe uma revenda com este CNPJ,operação cancelada!", vbCritical, "Gw")
                revenda = Nothing
                txtCNPJ.Focus()
                Exit Sub
            End If
            txtCodigoRevenda.Text = revenda.Gravar()
            revenda = Nothing
            limpaCamposContato()
            CarregaListaContato(txtCodigoRevenda.Text)
            CarregaListaRevendas()
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Public Sub Excluir()
        Try
            If Not IsNumeric(txtCodigoRevenda.Text) Then Exit Sub
            If MsgBox("Deseja realmente excluir a revenda : '" & txtFantasia.Text & "' ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                revenda = New cls_revenda With {.id = CDbl(txtCodigoRevenda.Text)}
                revenda.ExcluirRevenda()
                revenda = Nothing
                Novo()
                CarregaListaRevendas()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Public Sub VoltarExcluido()
        Try
            Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow()
            If IsNothing(linha) Then Exit Sub
            If MsgBox("Você confirma voltar a revenda : '" & linha("Fantasia").ToString & "' excluída ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                revenda = New cls_revenda With {.id = CDbl(linha("Código"))}
                revenda.VoltarExcluido()
                revenda = Nothing
                CarregaListaHistorico()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub CarregaContatoSelecionado()
        Dim linha As DataRow = grdViewContatos.GetFocusedDataRow()
        If IsNothing(linha) Then Exit Sub
        txtidContato.Text = linha("idContato").ToString
        txtNomeContato.Text = linha("Nome").ToString
        cboTipoContato.Text = linha("Cargo Empresa").ToString
        txtDDDContato.Text = linha("DDD").ToString
        txtTelefoneContato.Text = linha("Telefone").ToString
        txtRamalContato.Text = linha("Ramal").ToString
        txtEmailContato.Text = linha("Email").ToString
        txtRedeSocialContato.Text = linha("Rede Social").ToString
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_revenda_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CriaEstruturaGrid()
            CarregaCombos()
            Novo()
            CarregaListaRevendas()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_revenda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F8 Then Excluir()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub
    Private Sub btnVoltarExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        VoltarExcluido()
    End Sub
    Private Sub btnGravarContato_Click(sender As Object, e As EventArgs) Handles btnGravarContato.Click
        Gravar()
    End Sub
    Private Sub btnLimpar_Click(sender As Object, e As EventArgs) Handles btnLimpar.Click
        limpaPlanos()
    End Sub
    Private Sub btnLimparContatos_Click(sender As Object, e As EventArgs) Handles btnLimparContatos.Click
        limpaCamposContato()
    End Sub
    Private Sub btnLimparPesquisa_Click(sender As Object, e As EventArgs) Handles btnLimparPesquisa.Click
        txtPalavraPesquisa.Text = ""
        CarregaListaRevendas()
    End Sub
    Private Sub btnPesquisarRevenda_Click(sender As Object, e As EventArgs) Handles btnPesquisarRevenda.Click
        CarregaListaRevendas()
    End Sub
    Private Sub txtPalavraPesquisa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPalavraPesquisa.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaListaRevendas()
    End Sub
    Private Sub btnTabelaPreco_Click(sender As Object, e As EventArgs) Handles btnTabelaPreco.Click
        frm_produto_tabela_preco.ShowDialog()
        CarregaCombos()
    End Sub
    Private Sub grdControlRevendas_Click(sender As Object, e As EventArgs) Handles grdControlRevendas.Click
        preencheDadosLista()
    End Sub
    Private Sub grdControlRevendas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlRevendas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then preencheDadosLista()
    End Sub
    Private Sub grdControlContatos_Click(sender As Object, e As EventArgs) Handles grdControlContatos.Click
        CarregaContatoSelecionado()
    End Sub
    Private Sub grdControlContatos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlContatos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaContatoSelecionado()
    End Sub
    Private Sub tabControlRevenda_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlRevenda.SelectedPageChanged
        selecionaAbaTabRevenda()
    End Sub
    Private Sub txtCEP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCEP.KeyDown
        If e.KeyCode = Keys.Enter Then ConsultaCEPRevenda()
    End Sub
    Private Sub txtRedeSocialContato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRedeSocialContato.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub
    Private Sub txtPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1.KeyDown
        If e.KeyCode = Keys.F2 Then frm_seleciona_plano_conta.ShowDialog()
    End Sub
    Private Sub SomenteNumerosCampo(sender As Object, e As KeyPressEventArgs) Handles txtCEP.KeyPress, txtCelular.KeyPress, txtDDD.KeyPress, txtDDDCelular.KeyPress,
            txtInscricaoEstadual.KeyPress, txtInscricaoMunicipal.KeyPress, txtRamalContato.KeyPress, txtTelefone.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub
    Private Sub txtEmail_LostFocus(sender As Object, e As EventArgs) Handles txtEmail.LostFocus, txtEmailContato.LostFocus
        Dim campo As DevExpress.XtraEditors.TextEdit = sender
        campo.Text = LCase(Trim(campo.Text))
    End Sub
#End Region
End Class
