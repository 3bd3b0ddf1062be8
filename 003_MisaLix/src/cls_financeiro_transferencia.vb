' Records transfers of money between two bank accounts, which may belong to different companies,
' lists them for a store, and reverses them. GravarTransferencia looks up each bank through
' cls_cadastro_bancos and gets its balance at the transfer date through
' cls_financeiro_livro_caixa. It then inserts a transfer row, reads back the row's id, and posts a
' credit and a debit cash-book entry that carry that id as account number. ExcluirTransferencia
' finds those cash-book entries by the id, removes each one, and then flags the transfer row as
' excluded. Both helper objects are fields, so their settings carry over between calls on the same
' instance.
Imports MySql.Data.MySqlClient

Public Class cls_financeiro_transferencia


    ''' <summary>
    ''' GravarTransferencia uses this one object for both banks. Its store and internal code are
    ''' reset before each ConsultaBanco, so the limit and name have to be read before the second
    ''' lookup.
    ''' </summary>
    Dim bancos As New cls_cadastro_bancos
    ''' <summary>
    ''' DadosConta is filled step by step and kept between calls, so any field that is not
    ''' reassigned keeps the value from the previous posting.
    ''' </summary>
    Dim livroCaixa As New cls_financeiro_livro_caixa

    ''' <summary>
    ''' Backing fields for the two company ids. Banks and cash-book entries are looked up under
    ''' these ids, while the transfer row itself is stored under IdLojaCadastro.
    ''' </summary>
    Private _codigoEmpresaDebito As String
    Private _codigoEmpresaCredito As String

    Public Property IdLojaCadastro As String

    Public Property IdEmpresaDebito As String
        Get
            Return _codigoEmpresaDebito
        End Get
        Set(value As String)
            _codigoEmpresaDebito = value
        End Set
    End Property

    Public Property IdEmpresaCredito As String
        Get
            Return _codigoEmpresaCredito
        End Get
        Set(value As String)
            _codigoEmpresaCredito = value
        End Set
    End Property

    ''' <summary>
    ''' The methods use these through their backing fields, such as _codigoBancoDebito and
    ''' _valorTransferencia. ValorTransferencia is a String that is converted implicitly when it is
    ''' used in the balance arithmetic.
    ''' </summary>
    Public Property CodigoBancoDebito As String
    Public Property CodigoBancoCredito As String
    Public Property DataTransferencia As String
    Public Property ValorTransferencia As String
    Public Property Obs As String
    Public Property IdTransferencia As String


    ''' <summary>
    ''' Builds a display table for the grid from every transfer row of IdLojaCadastro, newest id
    ''' first. Values are placed by position, so the order of arguments in Rows.Add must match the
    ''' order of the column list.
    ''' </summary>
    Public Function CarregaInformacoesGrid() As DataTable

        Try

            Dim tabela As New DataTable
            Dim tabela2 As New DataTable


            With tabela2

                tabela2.Columns.Add("Nº Ctrl", GetType(System.Double))
                tabela2.Columns.Add("Banco Débito", GetType(System.String))
                .Columns.Add("Saldo Anterior Débito", GetType(System.Double))
                .Columns.Add("Valor Transferido", GetType(System.Double))
                .Columns.Add("Saldo Atual Débito", GetType(System.Double))
                .Columns.Add("Banco Crédito", GetType(System.String))
                .Columns.Add("Saldo Anterior Crédito", GetType(System.Double))
                .Columns.Add("Valor Créditado", GetType(System.Double))
                .Columns.Add("Saldo Atual Crédito", GetType(System.Double))
                .Columns.Add("Operador", GetType(System.String))
                .Columns.Add("Data Transferência", GetType(System.DateTime))
                .Columns.Add("Data Operação", GetType(System.String))
                .Columns.Add("Excluído", GetType(System.String))
                .Columns.Add("id", GetType(System.Double))
                .Columns.Add("Observação", GetType(System.String))

            End With


            tabela = RealizaConecaoMysqlDataTable("select * from gw_financeiro_transferencia where idloja='" & EscapaValor(_idLojaCadastro) & "' order by id desc")

            For i = 0 To tabela.Rows.Count() - 1

                ' The stored valor fills both Valor Transferido and Valor Créditado, and id fills
                ' both Nº Ctrl and id. An excluido of "1" shows as SIM, and any other value shows
                ' as NÃO.
                tabela2.Rows.Add(tabela.Rows(i)("id"), tabela.Rows(i)("bancodebito"), tabela.Rows(i)("saldodebito"), tabela.Rows(i)("valor"), tabela.Rows(i)("saldoatual_debito"), tabela.Rows(i)("bancocredito"), tabela.Rows(i)("saldocredito"), tabela.Rows(i)("valor"), tabela.Rows(i)("saldoatual_credito"), tabela.Rows(i)("nome_operador"), tabela.Rows(i)("data_saldo"), tabela.Rows(i)("datahora"), IIf(tabela.Rows(i)("excluido") = "1", "SIM", "NÃO"), tabela.Rows(i)("id"), tabela.Rows(i)("observacao"))

            Next

            tabela = Nothing

            Return tabela2


        Catch ex As Exception
            ' Only the message is rethrown, so callers get a new exception that does not carry the
            ' original one.
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Returns True once the transfer row and both cash-book entries are written. Every failure
    ''' reaches the caller as an exception.
    ''' </summary>
    Public Function GravarTransferencia() As Boolean


        Try


            Dim tabela As New DataTable

            Dim saldoAnteriorBancoDebito As Double
            Dim saldoAnteriorBancoCredito As Double
            Dim limiteConta As Double
            Dim limiteContaCredito As Double
            Dim nomeBancoDebito As String
            Dim nomeBancoCredito As String
            Dim saldoAtualDebito As Double
            Dim saldoAtualCredito As Double
            Dim ultimoIdEncontrado As String

            bancos.IdLojaCadastro = _codigoEmpresaDebito


            bancos.CodigoBancoInterno = _codigoBancoDebito

            If bancos.ConsultaBanco() = False Then Throw New Exception("Não foi possível obter os dados do banco do débito,operação cancelada!")

            ' A bank limit that is not numeric counts as zero.
            limiteConta = IIf(IsNumeric(bancos.LimiteBanco), bancos.LimiteBanco, 0)
            nomeBancoDebito = bancos.NomeInstituicao


            livroCaixa.DadosConta.IdLojaCadastro = _codigoEmpresaDebito
            livroCaixa.DadosConta.CodigoBanco = _codigoBancoDebito
            ' This is the debit bank's balance at the transfer date, taken before this transfer is
            ' posted.
            saldoAnteriorBancoDebito = livroCaixa.ObterSaldoBanco(_dataTransferencia, False, True, True)


            bancos.IdLojaCadastro = _codigoEmpresaCredito


            bancos.CodigoBancoInterno = _codigoBancoCredito

            If bancos.ConsultaBanco() = False Then Throw New Exception("Não foi possível obter os dados do banco do crédito,operação cancelada!")

            limiteContaCredito = IIf(IsNumeric(bancos.LimiteBanco), bancos.LimiteBanco, 0)
            nomeBancoCredito = bancos.NomeInstituicao


            livroCaixa.DadosConta.IdLojaCadastro = _codigoEmpresaCredito
            livroCaixa.DadosConta.CodigoBanco = _codigoBancoCredito
            saldoAnteriorBancoCredito = livroCaixa.ObterSaldoBanco(_dataTransferencia, False, True, True)


            'somando o limite
            saldoAnteriorBancoDebito += limiteConta


            ' Both sides include the account limit. For example, a debit balance of 1000 with a
            ' limit of 500 and a transfer of 300 gives 1500 before and 1200 after. A credit
            ' balance of 200 with no limit goes from 200 to 500. The transfer row stores these
            ' figures with the limit included.
            saldoAtualDebito = saldoAnteriorBancoDebito - _valorTransferencia

            saldoAnteriorBancoCredito += limiteContaCredito


            saldoAtualCredito = saldoAnteriorBancoCredito + _valorTransferencia

            'atualizando observação
            _obs = Trim(RemoveAcentos(_obs))
            ' Accents are stripped from the note, and both limits are appended on their own lines
            ' in Brazilian currency format.
            _obs = _obs & vbNewLine & "Limite Débito R$ " & FormataMoedaBrasil2CasasDecimais(limiteConta) & vbNewLine & "Limite Crédito R$ " & FormataMoedaBrasil2CasasDecimais(limiteContaCredito)


            ' datahora and data take the current moment, while data_saldo and data_saldo_credito
            ' both take the transfer date.
            RealizaConecaoMysqlDataTable("insert into gw_financeiro_transferencia (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,idbancodebito,bancodebito,saldodebito,idbancocredito,bancocredito,saldocredito,valor,saldoatual_debito,saldoatual_credito,observacao,data_saldo,data_saldo_credito) values ('" & EscapaValor(_idLojaCadastro) & "','" & EscapaValor(NumeroCaixa) & "','" & EscapaValor(CodigoUsuarioAbertura) & "','" & EscapaValor(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & EscapaValor(_codigoBancoDebito) & "','" & MySqlHelper.EscapeString(nomeBancoDebito) & "','" & FormataMoedaMysql(saldoAnteriorBancoDebito) & "','" & EscapaValor(_codigoBancoCredito) & "','" & MySqlHelper.EscapeString(nomeBancoCredito) & "','" & FormataMoedaMysql(saldoAnteriorBancoCredito) & "','" & FormataMoedaMysql(_valorTransferencia) & "','" & FormataMoedaMysql(saldoAtualDebito) & "','" & FormataMoedaMysql(saldoAtualCredito) & "','" & MySqlHelper.EscapeString(_obs) & "','" & FormataDataMysql(_dataTransferencia) & "','" & FormataDataMysql(_dataTransferencia) & "')")

            'verificando o numero do id
            tabela = RealizaConecaoMysqlDataTable("select id from gw_financeiro_transferencia where numero_caixa='" & EscapaValor(NumeroCaixa) & "' and idloja='" & EscapaValor(_idLojaCadastro) & "' and idbancodebito='" & EscapaValor(_codigoBancoDebito) & "' order by id desc limit 0,1")

            ' The new id is taken as the highest id for this cash register, store and debit bank.
            ' It matches the row just inserted as long as no other insert with the same keys came
            ' in between.
            If tabela.Rows.Count > 0 Then

                ultimoIdEncontrado = tabela.Rows(0)("id")

            Else
                Throw New Exception("numero do id não foi encontrado,operação cancelada!")
            End If

            'GRAVANDO O BANCO DE CREDITO

            livroCaixa.DadosConta.IdLojaCadastro = _codigoEmpresaCredito
            ' The credit entry is written first. Its NumeroConta is the transfer id, which
            ' ExcluirTransferencia later uses to find the entry.
            livroCaixa.DadosConta.Acrescimo = 0
            livroCaixa.DadosConta.CodigoBanco = _codigoBancoCredito
            livroCaixa.DadosConta.DataCompensacao = _dataTransferencia
            livroCaixa.DadosConta.Desconto = 0
            livroCaixa.DadosConta.Especie = "ESPECIE"
            livroCaixa.DadosConta.FormaPagamento = "ESPECIE"
            livroCaixa.DadosConta.Liquido = _valorTransferencia
            livroCaixa.DadosConta.NumeroConta = ultimoIdEncontrado
            livroCaixa.DadosConta.ObsBaixa = "Recebimento de Crédito da Conta Código: " & _codigoBancoDebito & " Nome: " & nomeBancoDebito
            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.CREDITO
            livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.TRANSFERENCIA
            livroCaixa.DadosConta.ValorBruto = _valorTransferencia


            If livroCaixa.GravaBaixa() = False Then Throw New Exception("Ocorreu um erro na gravação no livro caixa,operação cancelada!")

            'REALIZANDO A BAIXA NO LIVRO CAIXA
            livroCaixa.DadosConta.ObsBaixa = "Transferência de Valores para a conta Código: " & _codigoBancoCredito & " Nome: " & nomeBancoCredito
            ' Only the bank, store, note and sector change for the debit entry. The value, date,
            ' payment form and NumeroConta are reused from the credit entry set above.
            livroCaixa.DadosConta.CodigoBanco = _codigoBancoDebito
            livroCaixa.DadosConta.IdLojaCadastro = _codigoEmpresaDebito
            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.DEBITO
            livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.TRANSFERENCIA

            If livroCaixa.GravaBaixa() = False Then Throw New Exception("Ocorreu um erro na gravação no livro caixa,operação cancelada!")

            Return True


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Reverses a transfer of IdLojaCadastro by removing every live cash-book entry first and
    ''' flagging the transfer row only after all removals succeed. If no matching entries are found
    ''' it throws, and the row stays unflagged.
    ''' </summary>
    Public Function ExcluirTransferencia() As Boolean

        Try

            Dim tabela As New DataTable
            Dim conta As String

            ' The entries are found by transfer id and sector TRANSFERENCIA, for a transfer of this
            ' store, under whichever company each was stored. Entries already excluded are skipped.
            tabela = RealizaConecaoMysqlDataTable("select id,idloja from gw_financeiro_livrocaixa where excluido=0 and exists (select 1 from gw_financeiro_transferencia where idloja='" & EscapaValor(_idLojaCadastro) & "' and id='" & EscapaValor(_idTransferencia) & "') and setor_referencia='TRANSFERENCIA' and numero_conta='" & EscapaValor(_idTransferencia) & "' order by id asc")


            If tabela.Rows.Count > 0 Then

                For i = 0 To tabela.Rows.Count() - 1

                    With livroCaixa
                        ' Each entry is removed under the store it was saved with, which can
                        ' differ between the two sides of the transfer.
                        .DadosConta.IdLojaCadastro = Convert.ToString(tabela.Rows(i)("idloja"))
                        .DadosConta.IdLivroCaixa = tabela.Rows(i)("id")
                        .DadosConta.NumeroConta = _idTransferencia

                        If .ExcluiBaixa() = False Then Throw New Exception("Não foi possível excluir o registro no livro caixa,operação cancelada!")
                    End With
                Next

            Else

                Throw New Exception("Não foi possível selecionar o registro no livro caixa,operação cancelada!")

            End If

            ' The row keeps its data: excluido becomes 1, and the operator and timestamp are
            ' overwritten with those of the exclusion. Because of the excluido=0 filter, a
            ' repeated update leaves the row unchanged.
            RealizaConecaoMysqlDataTable("update gw_financeiro_transferencia set excluido=1,codigo_operador='" & EscapaValor(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaValor(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & EscapaValor(_idLojaCadastro) & "' and excluido=0 and id='" & EscapaValor(_idTransferencia) & "'")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Converts the value to text before escaping it, so non-string values can be passed straight
    ''' into the SQL strings.
    ''' </summary>
    Private Shared Function EscapaValor(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

End Class
