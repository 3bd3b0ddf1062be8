' Saves customer records, looks up addresses by postal code, checks the shape of an email address
' and removes items from an open sale. Each database step builds a SQL string by concatenation and
' hands it to RealizaConecaoMysqlDinamicaDataTable with a second argument of 1, wrapping text
' values in TextoSql and most of them in RemoveAcentos first. The save routine stamps rows with
' module-level state (Idloja, NumeroCaixa, CodigoUsuarioAbertura, NomeUsuarioAbertura). After an
' insert it recovers the new id by reading back the newest row for the same register and store.
' Three of the routines log failures through GravaErroGeral instead of rethrowing, so callers get
' a default return value rather than an exception.
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net.Mail
Imports NFe.Classes
Imports NFe.Utils
Imports NFe.Servicos
Imports System.Drawing.Printing
Imports ACBrFramework.ACBrEventBase
Imports System.Xml.Serialization
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Updates or inserts a customer and returns its id as text: the given id after an update, the
    ''' read-back id after an insert, an empty string when the read-back finds no row, and Nothing
    ''' when an exception was logged.
    ''' </summary>
    Public Function FuncaoGravaCliente(ByVal IdCliente As String, PessoaFisicaJuridica As String, ByVal SexoCliente As String,
                                       ByVal NomeCliente As String, ByVal SobrenomeCliente As String, ByVal CpfCnpjCliente As String,
                                       ByVal CepCliente As String, ByVal EnderecoCliente As String, ByVal NumeroEnd As String,
                                       ByVal ComplementoCliente As String, ByVal ReferennciaCliente As String, ByVal BairroCliente As String,
                                       ByVal CidadeCliente As String, ByVal EstadoCliente As String, ByVal UfCliente As String,
                                       ByVal DddFixo As String, ByVal TelefoneFixo As String, ByVal DddCel As String,
                                       ByVal CelularCliente As String, ByVal EmailCliente As String, ByVal ObservacaoCliente As String,
                                       ByVal Identificacao As String) As String

        Try

            Dim TabelaClientes As New DataTable

            ' IsNumeric alone picks the path: an id such as 42 updates row 42, while any
            ' non-numeric value creates a new customer.
            If IsNumeric(IdCliente) = True Then
                ' The delivery columns are overwritten with the same values as the main address,
                ' and the state abbreviation is cut to its first two characters by Mid, so "SPX"
                ' is stored as "SP". The operator columns take the current user, while idloja and
                ' the date columns are not touched by this update.
                RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set tipo_cliente='" & TextoSql(PessoaFisicaJuridica) & "',titulo='" & TextoSql(SexoCliente) & "',nome='" & TextoSql(RemoveAcentos(NomeCliente)) & "'," &
                                                     "sobrenome='" & TextoSql(RemoveAcentos(SobrenomeCliente)) & "',cpf='" & TextoSql(RemoveAcentos(CpfCnpjCliente)) & "'," &
                                                     "dddfixo='" & TextoSql(RemoveAcentos(DddFixo)) & "',telefone='" & TextoSql(RemoveAcentos(TelefoneFixo)) & "',dddcel='" & TextoSql(RemoveAcentos(DddCel)) & "'," &
                                                     "celular='" & TextoSql(RemoveAcentos(CelularCliente)) & "',cep='" & TextoSql(RemoveAcentos(CepCliente)) & "',endereco='" & TextoSql(RemoveAcentos(EnderecoCliente)) & "'," &
                                                     "numero='" & TextoSql(RemoveAcentos(NumeroEnd)) & "',complemento='" & TextoSql(RemoveAcentos(ComplementoCliente)) & "'," &
                                                     "referencia='" & TextoSql(RemoveAcentos(ReferennciaCliente)) & "',bairro='" & TextoSql(RemoveAcentos(BairroCliente)) & "'," &
                                                     "cidade='" & TextoSql(RemoveAcentos(CidadeCliente)) & "',estado='" & TextoSql(RemoveAcentos(EstadoCliente)) & "',uf='" & TextoSql(RemoveAcentos(Mid(UfCliente, 1, 2))) & "'," &
                                                     "email='" & TextoSql(RemoveAcentos(EmailCliente)) & "',observacao='" & TextoSql(RemoveAcentos(ObservacaoCliente)) & "',cepentrega='" & TextoSql(RemoveAcentos(CepCliente)) & "'," &
                                                     "enderecoentrega='" & TextoSql(RemoveAcentos(EnderecoCliente)) & "',numeroentrega='" & TextoSql(RemoveAcentos(NumeroEnd)) & "'," &
                                                     "complementoentrega='" & TextoSql(RemoveAcentos(ComplementoCliente)) & "',referenciaentrega='" & TextoSql(RemoveAcentos(ReferennciaCliente)) & "'," &
                                                     "bairroentrega='" & TextoSql(RemoveAcentos(BairroCliente)) & "',cidadeentrega='" & TextoSql(RemoveAcentos(CidadeCliente)) & "'," &
                                                     "estadoentrega='" & TextoSql(RemoveAcentos(EstadoCliente)) & "',ufentrega='" & TextoSql(RemoveAcentos(Mid(UfCliente, 1, 2))) & "'," &
                                                     "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',numero_matricula='" & TextoSql(RemoveAcentos(Identificacao)) & "' where id='" & TextoSql(IdCliente) & "'", 1)

                Return IdCliente
            Else


                ' data_cadastro and data_alteracao get separate calls to ObterDataHoraPadraoMysql,
                ' and idloja and idlojaentrega both receive Idloja. The row is tagged with
                ' NumeroCaixa, which the following query depends on.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_clientes (tipo_cliente,titulo,nome,sobrenome,cpf,dddfixo,telefone,dddcel,celular,cep,endereco,numero,complemento,referencia," &
                                                 "bairro,cidade,estado,uf,email,observacao,cepentrega,enderecoentrega,numeroentrega," &
                                                 "complementoentrega,referenciaentrega,bairroentrega,cidadeentrega,estadoentrega,ufentrega,idloja,data_cadastro,data_alteracao,codigo_operador,nome_operador,numero_caixa,idlojaentrega,numero_matricula) values ('" & TextoSql(PessoaFisicaJuridica) & "','" & TextoSql(SexoCliente) & "','" & TextoSql(RemoveAcentos(NomeCliente)) & "'," &
                                                 "'" & TextoSql(RemoveAcentos(SobrenomeCliente)) & "','" & TextoSql(RemoveAcentos(CpfCnpjCliente)) & "','" & TextoSql(RemoveAcentos(DddFixo)) & "','" & TextoSql(RemoveAcentos(TelefoneFixo)) & "','" & TextoSql(RemoveAcentos(DddCel)) & "'," &
                                                 "'" & TextoSql(RemoveAcentos(CelularCliente)) & "'," &
                                                 "'" & TextoSql(RemoveAcentos(CepCliente)) & "','" & TextoSql(RemoveAcentos(EnderecoCliente)) & "','" & TextoSql(RemoveAcentos(NumeroEnd)) & "'," &
                                                 "'" & TextoSql(RemoveAcentos(ComplementoCliente)) & "','" & TextoSql(RemoveAcentos(ReferennciaCliente)) & "','" & TextoSql(RemoveAcentos(BairroCliente)) & "','" & TextoSql(RemoveAcentos(CidadeCliente)) & "','" & TextoSql(RemoveAcentos(EstadoCliente)) & "','" & TextoSql(RemoveAcentos(Mid(UfCliente, 1, 2))) & "','" & TextoSql(RemoveAcentos(EmailCliente)) & "','" & TextoSql(RemoveAcentos(ObservacaoCliente)) & "','" & TextoSql(RemoveAcentos(CepCliente)) & "'," &
                                                 "'" & TextoSql(RemoveAcentos(EnderecoCliente)) & "','" & TextoSql(RemoveAcentos(NumeroEnd)) & "','" & TextoSql(RemoveAcentos(ComplementoCliente)) & "','" & TextoSql(RemoveAcentos(ReferennciaCliente)) & "','" & TextoSql(RemoveAcentos(BairroCliente)) & "','" & TextoSql(RemoveAcentos(CidadeCliente)) & "','" & TextoSql(RemoveAcentos(EstadoCliente)) & "','" & TextoSql(RemoveAcentos(Mid(UfCliente, 1, 2))) & "','" & TextoSql(Idloja) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(Idloja) & "','" & TextoSql(Identificacao) & "')", 1)

                ' No id comes back from the insert itself, so the highest id among non-deleted
                ' rows with this register and store is taken as the new customer.
                Dim TabelaClientesPesquisa As DataTable = RealizaConecaoMysqlDinamicaDataTable("select id from gw_clientes where excluido=0 and numero_caixa='" & TextoSql(NumeroCaixa) & "' and idloja='" & TextoSql(Idloja) & "' order by id desc limit 0,1", 1)

                If TabelaClientesPesquisa.Rows.Count > 0 Then
                    ' Item returns an Object, which is converted to String when it is stored in
                    ' the parameter.
                    IdCliente = TabelaClientesPesquisa.Rows(0).Item("id")
                    Return IdCliente
                Else
                    Return ""
                End If
            End If

        Catch ex As Exception
            ' After logging, the function reaches End Function without a Return, so the caller
            ' receives Nothing.
            GravaErroGeral(Err.Number, Err.Description)

        End Try

    End Function

    ''' <summary>
    ''' Returns "street|district|city|UF|UF" in upper case without accents, or an empty string for
    ''' bad input or no match. With no As clause, the return type is Object.
    ''' </summary>
    Public Function FuncaoConsultaCep(CepConsulta As String)
        Try
            ' Only eight plain digits get through these two checks: a hyphenated "12345-678" fails
            ' IsNumeric, and "1234567" fails the length check.
            If IsNumeric(CepConsulta) = False Then
                Return ""
            End If

            If Len(CepConsulta) <> 8 Then
                Return ""
            End If

            Dim CepBusca As String = CepConsulta
            Dim EstadoCep As String
            Dim CepCorrigido As String

            ' The first five digits key cep_log_index, which yields the state abbreviation used as
            ' the next table name.
            CepBusca = Mid(CepBusca, 1, 5)

            Dim TabelaConsultaCepIdx As New DataTable
            TabelaConsultaCepIdx = RealizaConecaoMysqlDinamicaDataTable("select uf from cep_log_index where cep5='" & CepBusca & "'", 1)

            If TabelaConsultaCepIdx.Rows.Count > 0 Then
                EstadoCep = TabelaConsultaCepIdx.Rows(0).Item("uf")
                CepBusca = CepConsulta
                ' Mid(…, 6, 8) takes everything from the sixth character on, only three digits
                ' here, so "12345678" becomes "12345-678". This matches the hyphenated form
                ' queried in the state table.
                CepCorrigido = Mid(CepBusca, 1, 5) & "-" & Mid(CepBusca, 6, 8)


                TabelaConsultaCepIdx = Nothing

                ' The table name is the uf value from the index, so each state's addresses live in
                ' a table named after it.
                TabelaConsultaCepIdx = RealizaConecaoMysqlDinamicaDataTable("select * from " & EstadoCep & " where cep='" & CepCorrigido & "'", 1)

                If TabelaConsultaCepIdx.Rows.Count > 0 Then
                    ' tp_logradouro and logradouro are joined with a space into the first field,
                    ' and the same state abbreviation fills both the fourth and the fifth field.
                    Return UCase(RemoveAcentos(TabelaConsultaCepIdx.Rows(0).Item("tp_logradouro") & " " & TabelaConsultaCepIdx.Rows(0).Item("logradouro"))) & "|" & UCase(RemoveAcentos(TabelaConsultaCepIdx.Rows(0).Item("bairro"))) & "|" & UCase(RemoveAcentos(TabelaConsultaCepIdx.Rows(0).Item("cidade"))) & "|" & UCase(RemoveAcentos(EstadoCep)) & "|" & UCase(RemoveAcentos(EstadoCep))
                Else
                    Return ""
                End If

            Else
                Return ""
            End If

        Catch ex As Exception
            ' As in the save routine, a logged error leaves the function returning Nothing.
            GravaErroGeral(Err.Number, Err.Description)

        End Try
    End Function

    Public Function FuncaoValidaEmail(EmailBase As String) As Boolean
        Try
            Const strExpressaoRegular As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
            Dim MyRegex As New System.Text.RegularExpressions.Regex(strExpressaoRegular)

            If MyRegex.IsMatch(EmailBase) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            Return False
        End Try

    End Function

    ''' <summary>
    ''' BALCAO rows are physically deleted from the temporary table, while CARTAO and MESA rows are
    ''' only flagged as excluded, with time, manager and reason. Any other module value runs no
    ''' query but still returns True.
    ''' </summary>
    Public Function VendasDeletarItem(IdExcluir As String, StrModuloVenda As String) As Boolean
        Try
            Select Case StrModuloVenda
                Case "BALCAO"
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id='" & TextoSql(IdExcluir) & "'", 1)
                Case "CARTAO", "MESA"
                    ' When no numeric manager code is set, the current operator is written into
                    ' the module-level CodigoGerente and NomeGerente. That value persists for
                    ' later calls, not just this exclusion.
                    If Not IsNumeric(CodigoGerente) Then
                        CodigoGerente = CodigoUsuarioAbertura
                        NomeGerente = NomeUsuarioAbertura
                    End If
                    ' The reason comes from the module-level MotivoGeral, so it must be set before
                    ' this call for the exclusion to record one.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & TextoSql(CodigoGerente) & "',nome_gerente='" & TextoSql(NomeGerente) & "',motivo='" & TextoSql(MotivoGeral) & "' where id='" & TextoSql(IdExcluir) & "'", 1)
            End Select
            ' True only means no exception occurred; it does not confirm that any row matched
            ' IdExcluir.
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try

    End Function

End Module
