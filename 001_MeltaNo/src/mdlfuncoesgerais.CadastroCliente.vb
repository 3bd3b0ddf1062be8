' Customer-registration helpers for the point of sale. The module validates CPF/CNPJ numbers and
' e-mail addresses, and strips accents from text. FuncaoGravaCliente creates or updates a customer
' row in gw_clientes, first filling city and state from FuncaoConsultaCep. That function resolves
' a postal code in two steps through MySQL tables. VendasDeletarItem removes sale items per sales
' module, either by a hard delete or by marking them excluded. Every query goes through
' RealizaConecaoMysqlDinamicaDataTable, using the shared store, register and operator values held
' in MdlLicenca and module-level variables.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Accepts only bare digits: 11 characters are checked as a CPF and 14 as a CNPJ. A formatted
    ''' CPF such as "123.456.789-09" is also 14 characters long, so it goes to the CNPJ branch,
    ''' fails CInt on the dot and returns False.
    ''' </summary>
    Public Function ValidacaoCPFCNPJ(ByVal CpfCnpj As String) As Boolean
        Try
            ' Efetua cast para tipo inteiro(para utilizar em operações matematicas)
            ' Foi utilizado o Try, para reduzir as linhas de código, pois qualquer caracter nao numerico
            ' nao podera efetuar o processamento para determinar a DV 
            Dim Resto As Integer, i As Integer, Soma As Integer, Somatorio As Integer
            Dim Entrada() As Integer
            Dim dv1 As Integer, dv2 As Integer
            ' CPFs made of a single repeated digit pass the check-digit arithmetic, so they are
            ' rejected up front.
            Dim CPFSequencia() As String = {"00000000000", "11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"}
            CpfCnpj = CpfCnpj.Trim
            ' Verifica se a quantidade de digitos 
            ' inseridos eh Igual a 11 ou 14
            If CpfCnpj.Length = 11 Or CpfCnpj.Length = 14 Then
                ' Verifica o tipo de entrada de dados        
                ' Se for Igual a 11 eh CPF
                If CpfCnpj.Length = 11 Then
                    ' Verifica se nao eh Sequencia
                    For i = 0 To CPFSequencia.Length - 1
                        If CpfCnpj.Length <> 11 Or CPFSequencia(i).Equals(CpfCnpj) Then
                            Return False
                        End If
                    Next

                    ' Efetua o Primeiro Digito Verificador
                    ' Aondo Num1 a Num9 eh o digito de 
                    ' referencia do CPF (num1 * 10 + 
                    ' Num2 * 9 + Num3 * 8 + Num4 * 7 + 
                    ' Num5 * 6 + Num6 * 5 + Num7 * 4 + 
                    ' Num8 * 3 + Num9 * 2)  
                    For Somatorio = 0 To 1
                        ' Pass 0 weighs the first 9 digits from 10 down to 2 and checks digit 10;
                        ' pass 1 weighs the first 10 digits from 11 down to 2 and checks digit 11.
                        ' Example 11144477735: pass 0 sums 162, giving dv 3; pass 1 sums 204,
                        ' giving dv 5, so the number is valid.
                        Soma = 0
                        For i = 0 To (8 + Somatorio)
                            ' Any non-digit makes CInt throw, which the Catch turns into False.
                            Soma = CInt(Soma + CInt(CpfCnpj.Substring(i, 1)) * (10 + Somatorio - i))
                        Next
                        ' Soma - Int(Soma/11)*11 is Soma mod 11, so Resto is 11 minus the
                        ' remainder; 162 mod 11 = 8 gives 3. Remainders 0 and 1 yield 11 and 10,
                        ' which are mapped to 0.
                        Resto = CInt(11 - (Soma - Int(Soma / 11) * 11))
                        If Resto = 10 Or Resto = 11 Then
                            Resto = 0
                        End If

                        If Resto <> CInt(CpfCnpj.Substring(9 + Somatorio, 1)) Then
                            Return False
                        End If
                    Next
                    Return True
                Else
                    ' Converts all 14 characters to digits; a non-digit throws here and the result
                    ' is False.
                    ReDim Entrada(13)
                    For i = 0 To Entrada.Length - 1
                        Entrada(i) = CInt(CpfCnpj.Substring(i, 1))
                    Next

                    ' Calculo para o primeiro digito são 
                    'os valores da entrada 
                    ' em ordem inversa de 2 a 9, e multiplicado 
                    'a cada unidade
                    Soma = (Entrada(0) * 5) + (Entrada(1) * 4) + _
                    (Entrada(2) * 3) + (Entrada(3) * 2) + _
                    (Entrada(4) * 9) + (Entrada(5) * 8) + _
                    (Entrada(6) * 7) + (Entrada(7) * 6) + _
                    (Entrada(8) * 5) + (Entrada(9) * 4) + _
                    (Entrada(10) * 3) + (Entrada(11) * 2)

                    Soma = CInt(Soma - (11 * (Int(Soma / 11))))

                    ' A remainder of 0 or 1 gives check digit 0; otherwise the digit is 11 minus
                    ' the remainder.
                    If Soma = 0 Or Soma = 1 Then
                        dv1 = 0
                    Else
                        dv1 = CInt(11 - Soma)
                    End If

                    If dv1 = Entrada(12) Then
                        ' The second digit adds the first check digit, with weights shifted to
                        ' start at 6. For the example the sum is 120, 120 mod 11 = 10, so dv2 = 1,
                        ' which matches the last digit.
                        Soma = (Entrada(0) * 6) + (Entrada(1) * 5) + _
                        (Entrada(2) * 4) + (Entrada(3) * 3) + _
                        (Entrada(4) * 2) + (Entrada(5) * 9) + _
                        (Entrada(6) * 8) + (Entrada(7) * 7) + _
                        (Entrada(8) * 6) + (Entrada(9) * 5) + _
                        (Entrada(10) * 4) + (Entrada(11) * 3) + _
                        (Entrada(12) * 2)

                        Soma = CInt(Soma - (11 * (Int(Soma / 11))))

                        If Soma = 0 Or Soma = 1 Then
                            dv2 = 0
                        Else
                            dv2 = CInt(11 - Soma)
                        End If

                        If dv2 = Entrada(13) Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Replaces each character of com_acento with the character at the same position in sem_acento,
    ''' then upper-cases the result. The apostrophe, both slashes and º become spaces, so values
    ''' built with it cannot end the quoted literals in the update statement.
    ''' </summary>
    Public Function RemoveAcentos(ByVal texto As String) As String
        Try
            Dim com_acento As String = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ'\/º"
            Dim sem_acento As String = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy    "
            For i As Integer = 0 To com_acento.Length - 1
                texto = Replace(texto, com_acento(i), sem_acento(i))
            Next
            Return UCase(texto)
        Catch ex As Exception
            ' On failure the text is returned as replaced so far, without upper-casing.
            Return texto
        End Try
    End Function
    ''' <summary>
    ''' Returns the customer id when it succeeds. It returns "" when a new row cannot be read back,
    ''' and Nothing when an exception is logged.
    ''' </summary>
    Public Function FuncaoGravaCliente(ByVal IdCliente As String, ByVal PessoaFisicaJuridica As String, ByVal SexoCliente As String, ByVal NomeCliente As String, ByVal SobrenomeCliente As String, ByVal CpfCnpjCliente As String, _
                                       ByVal CepCliente As String, ByVal EnderecoCliente As String, ByVal NumeroEnd As String, ByVal ComplementoCliente As String, ByVal ReferennciaCliente As String, ByVal BairroCliente As String, _
                                       ByVal CidadeCliente As String, ByVal EstadoCliente As String, ByVal UfCliente As String, ByVal DddFixo As String, ByVal TelefoneFixo As String, ByVal DddCel As String, ByVal CelularCliente As String, _
                                       ByVal EmailCliente As String, ByVal ObservacaoCliente As String, ByVal Identificacao As String, Optional ByVal ValorTaxaEntrega As String = "0") As String

        Try
            Dim Dt As New DataTable
            If Not IsNumeric(ValorTaxaEntrega) Then
                ValorTaxaEntrega = "0"

            End If
            ' Only an 8-digit numeric CEP triggers the lookup. A hit overrides whatever city,
            ' state and UF the caller passed. Both state fields take field 3 of the lookup result,
            ' which holds the UF.
            If IsNumeric(CepCliente) Then
                If Len(CepCliente) = 8 Then
                    Dim Strrcep As String = FuncaoConsultaCep(CepCliente)
                    If Strrcep <> "" Then
                        Dim StrDados As String() = Split(Strrcep, "|")
                        If StrDados.Length > 0 Then
                            CidadeCliente = StrDados(2)
                            EstadoCliente = StrDados(3)
                            UfCliente = StrDados(3)

                        End If
                    End If
                End If
            End If
            ' A non-numeric id means a new customer. A stub row is inserted first, and then the
            ' newest non-excluded row for this store and register is taken as its id. The update
            ' below fills in every other column.
            If Not IsNumeric(IdCliente) Then
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_clientes (idloja,data_cadastro,data_alteracao,codigo_operador,nome_operador,numero_caixa,idlojaentrega) values ('" & MdlLicenca.Idloja & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & MdlLicenca.NumeroCaixa & "','" & MdlLicenca.Idloja & "')", 1, 30, True)
                Dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_clientes where excluido=0 and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and idloja='" & MdlLicenca.Idloja & "' order by id desc limit 0,1", 1, 30, True)
                If Dt.Rows.Count > 0 Then
                    IdCliente = Dt.Rows(0).Item("id")
                Else
                    Return ""
                End If

            End If
            ' The main address is also copied into every delivery column. UF is cut to its first
            ' two characters. The tax value is normalised through FormataMoedaMysql after being
            ' defaulted to "0" when not numeric.
            RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set tipo_cliente='" & MySqlHelper.EscapeString(If(PessoaFisicaJuridica, "")) & "',titulo='" & MySqlHelper.EscapeString(If(SexoCliente, "")) & "',nome='" & RemoveAcentos(NomeCliente) & "',sobrenome='" & RemoveAcentos(SobrenomeCliente) & "',cpf='" & RemoveAcentos(CpfCnpjCliente) & "',dddfixo='" & RemoveAcentos(DddFixo) & "',telefone='" & RemoveAcentos(TelefoneFixo) & "',dddcel='" & RemoveAcentos(DddCel) & "',celular='" & RemoveAcentos(CelularCliente) & "',cep='" & RemoveAcentos(CepCliente) & "',endereco='" & RemoveAcentos(EnderecoCliente) & "',numero='" & RemoveAcentos(NumeroEnd) & "',complemento='" & RemoveAcentos(ComplementoCliente) & "',referencia='" & RemoveAcentos(ReferennciaCliente) & "',bairro='" & RemoveAcentos(BairroCliente) & "',cidade='" & RemoveAcentos(CidadeCliente) & "',estado='" & RemoveAcentos(EstadoCliente) & "',uf='" & RemoveAcentos(Mid(UfCliente, 1, 2)) & "',email='" & RemoveAcentos(EmailCliente) & "',observacao='" & RemoveAcentos(ObservacaoCliente) & "',cepentrega='" & RemoveAcentos(CepCliente) & "',enderecoentrega='" & RemoveAcentos(EnderecoCliente) & "',numeroentrega='" & RemoveAcentos(NumeroEnd) & "',complementoentrega='" & RemoveAcentos(ComplementoCliente) & "',referenciaentrega='" & RemoveAcentos(ReferennciaCliente) & "',bairroentrega='" & RemoveAcentos(BairroCliente) & "',cidadeentrega='" & RemoveAcentos(CidadeCliente) & "',estadoentrega='" & RemoveAcentos(EstadoCliente) & "',ufentrega='" & RemoveAcentos(Mid(UfCliente, 1, 2)) & "',codigo_operador='" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',numero_matricula='" & RemoveAcentos(Identificacao) & "',valortaxa='" & FormataMoedaMysql(ValorTaxaEntrega) & "' where id='" & MySqlHelper.EscapeString(If(IdCliente, "")) & "'", 1, 30, True)

            Return IdCliente
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
        Exit Function

    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object. On success that is
    ''' "street|district|city|UF|UF"; a failed lookup or an invalid CEP returns "", and a logged
    ''' exception returns Nothing.
    ''' </summary>
    Public Function FuncaoConsultaCep(ByVal CepConsulta As String)

        Try
            If Not IsNumeric(CepConsulta) Then
                Return ""
            End If
            If Not Len(CepConsulta) = 8 Then
                Return ""
            End If
            Dim StrTabelaCep5 As String

            StrTabelaCep5 = CepConsulta
            StrTabelaCep5 = Mid(StrTabelaCep5, 1, 5)
            Dim Dtcep5 As New DataTable
            ' The first five digits locate, in cep_log_index, the UF whose name is used as the
            ' table holding that state's full CEPs.
            Dtcep5 = RealizaConecaoMysqlDinamicaDataTable("select uf from cep_log_index where cep5='" & StrTabelaCep5 & "'", 1, 30, True)
            If Dtcep5.Rows.Count > 0 Then
                Dim StrTabelaUF As String = Dtcep5.Rows(0).Item("uf")

                StrTabelaCep5 = CepConsulta
                ' Rebuilds the CEP as "NNNNN-NNN" to match the stored format. For example,
                ' "01310100" becomes "01310-100"; Mid from position 6 takes the remaining three
                ' digits.
                StrTabelaCep5 = Mid(StrTabelaCep5, 1, 5) & "-" & Mid(StrTabelaCep5, 6, 8)
                Dtcep5 = Nothing
                Dtcep5 = RealizaConecaoMysqlDinamicaDataTable("select * from " & StrTabelaUF & " where cep='" & StrTabelaCep5 & "'", 1, 30, True)
                If Dtcep5.Rows.Count > 0 Then
                    ' Street type and street name are joined with a space. The UF appears twice so
                    ' that callers can read either index 3 or index 4.
                    Return UCase(RemoveAcentos(Dtcep5.Rows(0).Item("tp_logradouro") & " " & Dtcep5.Rows(0).Item("logradouro"))) & "|" & UCase(RemoveAcentos(Dtcep5.Rows(0).Item("bairro"))) & "|" & UCase(RemoveAcentos(Dtcep5.Rows(0).Item("cidade"))) & "|" & UCase(RemoveAcentos(StrTabelaUF)) & "|" & UCase(RemoveAcentos(StrTabelaUF))

                Else
                    Return ""
                End If

            Else
                Return ""
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
        Exit Function
    End Function

    Public Function FuncaoValidaEmail(ByVal EmailBase As String) As Boolean
        Try
            ' The local part allows letters, digits, "_", "-" and "."; the domain ends in a 2–4
            ' letter suffix, or in a bracketed numeric IPv4 form.
            Dim formatoEmail = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
            Dim reg = New System.Text.RegularExpressions.Regex(formatoEmail)
            ' A Nothing argument makes IsMatch throw, and the Catch then reports False.
            If reg.IsMatch(EmailBase) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True even when the module name matches no case, in which case nothing is changed. It
    ''' returns False only when a database or other exception is logged.
    ''' </summary>
    Public Function VendasDeletarItem(ByVal IdExcluir As String, ByVal StrModuloVenda As String) As Boolean
        Try
            Select Case StrModuloVenda
                Case "BALCAO"
                    ' Balcão items live in a temporary table and are removed outright.
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id='" & MySqlHelper.EscapeString(If(IdExcluir, "")) & "'", 1, 30, True)
                Case "CARTAO", "MESA"
                    ' With no numeric manager code, the opening operator is recorded as manager.
                    ' This assigns the shared module variables, so the values remain set for later
                    ' calls.
                    If Not IsNumeric(CodigoGerente) Then
                        CodigoGerente = CodigoUsuarioAbertura
                        NomeGerente = NomeUsuarioAbertura
                    End If
                    ' Table and card items are kept and marked excluded, together with the time,
                    ' the manager and the shared MotivoGeral reason.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & MySqlHelper.EscapeString(If(CodigoGerente, "")) & "',nome_gerente='" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "',motivo='" & MySqlHelper.EscapeString(If(MotivoGeral, "")) & "' where id='" & MySqlHelper.EscapeString(If(IdExcluir, "")) & "'", 1, 30, True)
                Case "DELIVERY"
                    If Not IsNumeric(CodigoGerente) Then
                        CodigoGerente = CodigoUsuarioAbertura
                        NomeGerente = NomeUsuarioAbertura
                    End If
                    ' Delivery items are marked the same way, but the timestamp column is named
                    ' datahora_excluido.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & MySqlHelper.EscapeString(If(CodigoGerente, "")) & "',nome_gerente='" & MySqlHelper.EscapeString(If(NomeGerente, "")) & "',motivo='" & MySqlHelper.EscapeString(If(MotivoGeral, "")) & "' where id='" & MySqlHelper.EscapeString(If(IdExcluir, "")) & "'", 1, 30, True)

            End Select
            Return True
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function


End Module
