' The store's bank accounts (gw_banco) as the finance screens read them: one account by its code or number, its
' balance kept by the cash book, the list for the pickers, and the slip wallets (gw_banco_carteira) with their instructions.
Public Class cls_cadastro_bancos
    Public Property IdLojaCadastro As String
    Public Property CodigoBancoInterno As String
    Public Property NomeInstituicao As String
    Public Property Agencia As String
    Public Property DigitoAgencia As String
    Public Property Conta As String
    Public Property DigitoConta As String
    Public Property LimiteBanco As Double
    Public Property SaldoBanco As Double
    Public Property InstrituicaoSelecionada As String
    Public Property DescricaoCarteira As String
    Public Property CodigoCarteira As String
    Public Property IdCarteiraBd As String

    ' The slip layouts written (cls_financeiro_boletos): each bank with its wallets and its document kinds.
    Private Shared ReadOnly Homologados As New Dictionary(Of String, String()()) From {
        {"ITAU", {New String() {"109", "112", "121", "175", "188"}, New String() {"01 Duplicata Mercantil", "02 Nota Promissoria", "03 Nota Seguro", "04 Mensalidade Escolar", "05 Recibo", "06 Contrato", "08 Duplicata Servico", "09 Letra Cambio", "13 Nota Debito", "15 Documento Divida", "16 Encargos Condominais", "99 Diversos"}}},
        {"CAIXA ECONOMICA", {New String() {"RG", "SR"}, New String() {"01 Duplicata Mercantil", "02 Nota Promissoria", "03 Duplicata Servico", "05 Nota Seguro", "06 Letra Cambio", "09 Outros"}}},
        {"BANCO DO BRASIL", {New String() {"11", "17", "18", "31"}, New String() {"02 Duplicata Mercantil", "04 Duplicata Servico", "12 Nota Promissoria", "17 Recibo", "18 Fatura", "19 Nota Debito", "23 Outros"}}},
        {"BRADESCO", {New String() {"09", "19", "26"}, New String() {"01 Duplicata Mercantil", "02 Nota Promissoria", "03 Nota Seguro", "05 Recibo", "10 Letra Cambio", "11 Nota Debito", "12 Duplicata Servico", "99 Outros"}}},
        {"SANTANDER", {New String() {"101", "102", "201"}, New String() {"02 Duplicata Mercantil", "04 Duplicata Servico", "12 Nota Promissoria", "17 Recibo", "20 Apolice Seguro", "97 Cheque"}}}}

    ' Loads the account by its code (CODIGO) or by its account number (CONTA, from Conta).
    Public Function ConsultaBanco(Optional opcao As OpcaoProcuraBanco = OpcaoProcuraBanco.CODIGO) As Boolean
        Dim t As DataTable = ConsultaMysqlParametros("select * from gw_banco where excluido=0 and idloja=@p0 and " & If(opcao = OpcaoProcuraBanco.CONTA, "conta=@p1", "id=@p1") & " limit 1",
                                                     IdLojaCadastro, If(opcao = OpcaoProcuraBanco.CONTA, Conta, CodigoBancoInterno))
        If t.Rows.Count = 0 Then
            NomeInstituicao = ""
            Return False
        End If
        Dim r As DataRow = t.Rows(0)
        CodigoBancoInterno = r("id").ToString
        NomeInstituicao = r("nome_instituicao").ToString
        Agencia = r("agencia").ToString
        DigitoAgencia = r("agencia_digito").ToString
        Conta = r("conta").ToString
        DigitoConta = r("digito_verificador").ToString
        LimiteBanco = If(IsNumeric(r("limite")), CDbl(r("limite")), 0)
        SaldoBanco = If(IsNumeric(r("saldo")), CDbl(r("saldo")), 0)
        Return True
    End Function

    ' The name of the store's account with the code typed ("" for none or no such account).
    Public Function ObterNomeInstituicao(ByVal codigo As String) As String
        CodigoBancoInterno = codigo
        Return If(IsNumeric(codigo) AndAlso ConsultaBanco(), NomeInstituicao, "")
    End Function

    ' Keeps the account's balance and limit.
    Public Function GravaDados() As Boolean
        ConsultaMysqlParametros("update gw_banco set saldo=@p2,limite=@p3 where idloja=@p0 and id=@p1", IdLojaCadastro, CodigoBancoInterno, SaldoBanco, LimiteBanco)
        Return True
    End Function

    ' The accounts for the pickers; only the unblocked ones, and the shared ones of other stores too when asked.
    Public Function CarregaInformacoesGrid(somenteDesbloqueados As Boolean, incluirCompartilhados As Boolean) As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,nome_instituicao as `Nome`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_banco where excluido=0" &
                                       If(somenteDesbloqueados, " and bloqueado=0 and desativado<>'1'", "") & " and (idloja=@p0" & If(incluirCompartilhados, " or compartilhado='1'", "") & ") order by nome_instituicao", IdLojaCadastro)
    End Function

    ' The accounts shown on the quotation's deposit list.
    Public Function CarregaListegamBancoOrcamento() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,nome_instituicao as `Nome` from gw_banco where excluido=0 and idloja=@p0 and visualizar_orcamento='1' order by nome_instituicao", IdLojaCadastro)
    End Function

    ' The account's wallets (by bank name) into the slip wallet combo.
    Public Sub CarregaCarteirasCadastradas(cbo As DevExpress.XtraEditors.ComboBoxEdit)
        cbo.Properties.Items.Clear()
        For Each r As DataRow In ConsultaMysqlParametros("select descricao_carteira from gw_banco_carteira where excluido=0 and idloja=@p0 and id_banco=@p1 order by descricao_carteira", IdLojaCadastro, CodigoBancoInterno).Rows
            cbo.Properties.Items.Add(r(0).ToString)
        Next
    End Sub

    Public Function CarregaInformacoesCarteiras() As DataTable
        Return ConsultaMysqlParametros("select id,banco_homologado as `Instituição`,descricao_carteira as `Descrição`,codigo_carteira as `Carteira`,especie_documento as `Doc`," &
                                       "aceite as `Aceita`,codigo_cedente as `C.Cedente`,juros_mora as `Juros/Mora`,multa as `Multa`,dias_protesto as `Protesto`,mensagem1 as `Mensagem1`," &
                                       "mensagem2 as `Mensagem2`,mensagem3 as `Mensagem3`,nome_operador as `Operador`,datahora as `Data` from gw_banco_carteira where excluido=0 and idloja=@p0 and id_banco=@p1 order by id",
                                       IdLojaCadastro, CodigoBancoInterno)
    End Function

    Public Function ConsultaIntrucoesCarteira() As DataTable
        Return ConsultaMysqlParametros("select codigo_instrucao as `Nº`,descricao_instrucao as `Descrição` from gw_banco_carteira_instrucao where excluido=0 and idloja=@p0 and descricao_carteira=@p1",
                                       IdLojaCadastro, DescricaoCarteira)
    End Function

    Public Sub ExcluiCarteiraBancaria()
        Dim t As DataTable = ConsultaMysqlParametros("select descricao_carteira from gw_banco_carteira where id=@p0 and idloja=@p1", IdCarteiraBd, IdLojaCadastro)
        ConsultaMysqlParametros("update gw_banco_carteira set excluido=1,datahora=now(),codigo_operador=@p2,nome_operador=@p3 where id=@p0 and idloja=@p1", IdCarteiraBd, IdLojaCadastro, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        If t.Rows.Count > 0 Then ConsultaMysqlParametros("update gw_banco_carteira_instrucao set excluido=1 where excluido=0 and idloja=@p0 and descricao_carteira=@p1", IdLojaCadastro, t.Rows(0)(0).ToString)
    End Sub

    Public Sub CarregaInstituicoesHomologadas(cbo As DevExpress.XtraEditors.ComboBoxEdit)
        cbo.Properties.Items.Clear()
        For Each nome As String In Homologados.Keys
            cbo.Properties.Items.Add(nome)
        Next
    End Sub

    Public Sub CarregaCarteirasDisponiveis(cbo As DevExpress.XtraEditors.ComboBoxEdit, instituicao As String)
        CarregaLista(cbo, instituicao, 0)
    End Sub

    Public Sub CarregaEspecieDocumento(cbo As DevExpress.XtraEditors.ComboBoxEdit, instituicao As String)
        CarregaLista(cbo, instituicao, 1)
    End Sub

    Private Sub CarregaLista(cbo As DevExpress.XtraEditors.ComboBoxEdit, instituicao As String, indice As Integer)
        cbo.Properties.Items.Clear()
        If Homologados.ContainsKey(instituicao) Then cbo.Properties.Items.AddRange(Homologados(instituicao)(indice))
    End Sub

    ' The CNAB 400 remittance instructions a wallet of the bank may carry; Check marks the chosen ones.
    Public Function CarregaInstrucoes(instituicao As String) As DataTable
        Dim t As New DataTable
        t.Columns.Add("Check", GetType(String))
        t.Columns.Add("Nº", GetType(Double))
        t.Columns.Add("Descrição", GetType(String))
        If Homologados.ContainsKey(instituicao) Then
            For Each i As String In {"02|Devolver após 05 dias do vencimento", "03|Devolver após 30 dias do vencimento", "05|Receber conforme instruções no próprio título",
                                     "09|Protestar", "10|Não protestar", "18|Devolver após 10 dias do vencimento", "43|Sujeito a protesto se não for pago no vencimento",
                                     "81|Dispensar juros", "82|Não dispensar juros"}
                t.Rows.Add("0", CDbl(i.Split("|"c)(0)), i.Split("|"c)(1))
            Next
        End If
        Return t
    End Function
End Class
