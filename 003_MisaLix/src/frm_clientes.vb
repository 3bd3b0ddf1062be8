Imports DevExpress.XtraEditors

''' <summary>
''' Cadastro de clientes (gw_clientes através de cls_cadastro_cliente): dados, endereço e entrega, dados da Receita,
''' planos de conta, revenda e consultor. A consulta de CNPJ, a de CEP, a de planos e a procura geral preenchem os
''' campos desta tela.
''' </summary>
Public Class frm_clientes
    Inherits frm_cadastro_simples
    Friend txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend cboTipo As ComboBoxEdit = Campo(Of ComboBoxEdit)("TipoCliente", "Tipo", 90)
    Friend cboTitulo As ComboBoxEdit = Campo(Of ComboBoxEdit)("TituloCliente", "Título", 80)
    Friend txtNomeFantasia As TextEdit = Campo(Of TextEdit)("NomeFantasia", "Nome/Fantasia", 200)
    Friend txtSobrenomeRazaoSocial As TextEdit = Campo(Of TextEdit)("SobrenomeRazaoSocial", "Sobrenome/Razão Social", 200)
    Friend txtCPFCNPJ As TextEdit = Campo(Of TextEdit)("CPFCNPJ", "CPF/CNPJ", 120)
    Friend cboCategoria As ComboBoxEdit = Campo(Of ComboBoxEdit)("CategoriaCliente", "Categoria", 120)
    Friend txtDDD As TextEdit = Campo(Of TextEdit)("DDDCliente", "DDD", 40)
    Friend txtTelefone As TextEdit = Campo(Of TextEdit)("TelefoneCliente", "Telefone", 90)
    Friend txtEmail As TextEdit = Campo(Of TextEdit)("EmailCliente", "E-mail", 180)
    Friend txtCEP As TextEdit = Campo(Of TextEdit)("CEPCliente", "CEP", 80)
    Friend txtEndereco As TextEdit = Campo(Of TextEdit)("EnderecoCliente", "Endereço", 220)
    Friend txtNumero As TextEdit = Campo(Of TextEdit)("NumeroCliente", "Número", 60)
    Friend txtComplemento As TextEdit = Campo(Of TextEdit)("ComplementoCliente", "Complemento", 120)
    Friend txtBairro As TextEdit = Campo(Of TextEdit)("BairroCliente", "Bairro", 140)
    Friend txtCidade As TextEdit = Campo(Of TextEdit)("CidadeCliente", "Cidade", 140)
    Friend cboEstado As ComboBoxEdit = Campo(Of ComboBoxEdit)("EstadoCliente", "UF", 50)
    Friend txtCodigoMunicipal As TextEdit = Campo(Of TextEdit)("CodigoMunicipalCliente", "Cód. Município", 80)
    Friend txtEnderecoEntrega As TextEdit = Campo(Of TextEdit)("EnderecoEntrega", "Endereço de Entrega", 220)
    Friend txtBairroEntrega As TextEdit = Campo(Of TextEdit)("BairroEntrega", "Bairro Entrega", 140)
    Friend txtCidadeEntrega As TextEdit = Campo(Of TextEdit)("CidadeEntrega", "Cidade Entrega", 140)
    Friend cboEstadoEntrega As ComboBoxEdit = Campo(Of ComboBoxEdit)("EstadoEntrega", "UF Entrega", 50)
    Friend txtObservacao As TextEdit = Campo(Of TextEdit)("ObservacaoCliente", "Observação", 250)
    Friend txtDataAbertura As TextEdit = Campo(Of TextEdit)("DataAbertura", "Abertura", 80)
    Friend txtAtividadeEconomicaPrincipal As TextEdit = Campo(Of TextEdit)("AtividadeEconomicaPrincipal", "Atividade Principal", 200)
    Friend txtCodigoAtividadeSecundaria As TextEdit = Campo(Of TextEdit)("CodigoAtividadeSecundaria", "Atividades Secundárias", 200)
    Friend txtCodigoNaturezaJuridica As TextEdit = Campo(Of TextEdit)("CodigoNaturezaJuridica", "Natureza Jurídica", 200)
    Friend txtefr As TextEdit = Campo(Of TextEdit)("efr", "EFR", 80)
    Friend txtSituacaoCadastral As TextEdit = Campo(Of TextEdit)("SituacaoCadastral", "Situação Cadastral", 100)
    Friend txtDataSituacaoCadastral As TextEdit = Campo(Of TextEdit)("DataSituacaoCadastral", "Data Situação", 80)
    Friend txtMotivoSituacaoCadastral As TextEdit = Campo(Of TextEdit)("MotivoSituacaoCadastral", "Motivo Situação", 120)
    Friend txtSituacaoEspecial As TextEdit = Campo(Of TextEdit)("SituacaoEspecial", "Situação Especial", 100)
    Friend txtDataSituacaoEspecial As TextEdit = Campo(Of TextEdit)("DataSituacaoEspecial", "Data Sit. Especial", 80)
    Friend txtPlano1Receitas As TextEdit = Campo(Of TextEdit)("Plano1Receitas", "Receita 1", 90)
    Friend txtPlano2Receitas As TextEdit = Campo(Of TextEdit)("Plano2Receitas", "Receita 2", 90)
    Friend txtPlano3Receitas As TextEdit = Campo(Of TextEdit)("Plano3Receitas", "Receita 3", 90)
    Friend txtPlano4Receitas As TextEdit = Campo(Of TextEdit)("Plano4Receitas", "Receita 4", 90)
    Friend txtPlano1Despesas As TextEdit = Campo(Of TextEdit)("Plano1Despesas", "Despesa 1", 90)
    Friend txtPlano2Despesas As TextEdit = Campo(Of TextEdit)("Plano2Despesas", "Despesa 2", 90)
    Friend txtPlano3Despesas As TextEdit = Campo(Of TextEdit)("Plano3Despesas", "Despesa 3", 90)
    Friend txtPlano4Despesas As TextEdit = Campo(Of TextEdit)("Plano4Despesas", "Despesa 4", 90)
    Friend txtCodigoRevenda As TextEdit = Campo(Of TextEdit)("CodigoRevenda", "Revenda", 70)
    Friend txtCodigoConsultor As TextEdit = Campo(Of TextEdit)("CodigoVendedor", "Consultor", 70)
    Private cliente As New cls_cadastro_cliente

    Public Sub New()
        Text = "Clientes" : Name = "frm_clientes"
        txtCodigo.Properties.ReadOnly = True
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        cliente.idLojaCadastro = Idloja
        cliente.CarregaTipoFiscal(cboTipo)
        cliente.CarregaTitulosCombo(cboTitulo)
        cboCategoria.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select categoria from gw_clientes_categoria where excluido=0 and idloja=@p0 order by categoria", Idloja).Rows
            cboCategoria.Properties.Items.Add(linha(0))
        Next
        If cboEstado.Properties.Items.Count = 0 Then
            For Each uf As String In Split("AC AL AM AP BA CE DF ES GO MA MG MS MT PA PB PE PI PR RJ RN RO RR RS SC SE SP TO")
                cboEstado.Properties.Items.Add(uf) : cboEstadoEntrega.Properties.Items.Add(uf)
            Next
        End If
        cliente.PalavraPesquisa = ""
        Return cliente.CarregaListaClientes()
    End Function

    ''' <summary>Uma linha da lista carrega o cliente inteiro nos campos.</summary>
    Protected Overrides Sub CarregaCamposLinha()
        Dim linha As DataRow = grdViewLista.GetFocusedDataRow()
        If IsNothing(linha) Then Exit Sub
        cliente.idLojaCadastro = Idloja
        cliente.Codigo = linha("Código").ToString
        If Not cliente.CarregaInformacoesClientes() Then Exit Sub
        txtCodigo.Text = cliente.Codigo
        For Each par In Campos
            If par.Key <> "Código" Then par.Value.Text = Convert.ToString(CallByName(cliente, par.Key, CallType.Get))
        Next
    End Sub

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtNomeFantasia.Text = Trim(RemoveAcentos(UCase(txtNomeFantasia.Text)))
        If txtNomeFantasia.Text = "" Then Throw New Exception("Necessário informar o nome/fantasia do cliente,operação cancelada!")
        If cboTipo.Text = "" Then Throw New Exception("Necessário informar o tipo do cliente,operação cancelada!")
        cliente = New cls_cadastro_cliente With {.idLojaCadastro = Idloja, .NumeroCaixa = NumeroCaixa}
        For Each par In Campos
            If par.Key <> "Código" AndAlso (par.Value.Text <> "" OrElse Not IsNumeric(CallByName(cliente, par.Key, CallType.Get))) Then CallByName(cliente, par.Key, CallType.Let, par.Value.Text)
        Next
        cliente.AlteraEnderecoEntrega = txtEnderecoEntrega.Text <> ""
        Dim codigo As String = cliente.Gravar(If(multiEmpresa, "", txtCodigo.Text))
        If codigo = "" Then Throw New Exception("Não foi possível gravar o cliente,operação cancelada!")
        txtCodigo.Text = codigo
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        cliente.idLojaCadastro = Idloja
        cliente.Codigo = txtCodigo.Text
        cliente.Excluir()
    End Sub
End Class
