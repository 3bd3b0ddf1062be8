' Builds the recipient record of a fiscal note. ValidaDadosDestinatario loads a customer or
' supplier chosen by SetorCadastro, CodigoDestinatario and IdLojaCadastro, copies its data into
' the private fields (trimmed, accents removed), and throws with the list of problems it finds.
' GravaDestinatario writes the current field values into gw_nota_destinatario, keyed by
' IdLojaCadastro plus NumeroControle. CarregaInformacoesDestinatario and ObterEmailDestinatario
' read that row back through the same key. The private fields are the state these methods share,
' so the key properties must be set before any of them is called.
Imports MySql.Data.MySqlClient

Public Class cls_destinatario

    ''' <summary>
    ''' Recreated on demand: ValidaDadosDestinatario sets it to Nothing after each client run and
    ''' builds a new one on the next call.
    ''' </summary>
    Dim cliente As New cls_cadastro_cliente
    ''' <summary>
    ''' Same lifecycle as cliente: it is released after each supplier run and recreated by the
    ''' IsNothing check.
    ''' </summary>
    Dim fornecedor As New cls_cadastro_fornecedor
    ''' <summary>
    ''' Used only for its Ibge lookup, which turns a city name and a state into the municipality
    ''' code stored in _cMun.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios

    ''' <summary>
    ''' Holds the customer's or supplier's CPF or CNPJ exactly as stored in the register, with no
    ''' trimming or accent removal.
    ''' </summary>
    Private _CNPJ As String
    Public Property CNPJ() As String
        Get
            Return _CNPJ
        End Get
        Set(value As String)
            _CNPJ = value
        End Set
    End Property

    Private _idEstrangeiro As String
    Public Property idEstrangeiro() As String
        Get
            Return _idEstrangeiro
        End Get
        Set(value As String)
            _idEstrangeiro = value
        End Set
    End Property

    Private _xNome As String
    Public Property xNome() As String
        Get
            Return _xNome
        End Get
        Set(value As String)
            _xNome = value
        End Set
    End Property


    Private _xLgr As String
    Public Property xLgr() As String
        Get
            Return _xLgr
        End Get
        Set(value As String)
            _xLgr = value
        End Set
    End Property

    Private _nro As String
    Public Property nro() As String
        Get
            Return _nro
        End Get
        Set(value As String)
            _nro = value
        End Set
    End Property

    Private _xCpl As String
    Public Property xCpl() As String
        Get
            Return _xCpl
        End Get
        Set(value As String)
            _xCpl = value
        End Set
    End Property

    Private _xBairro As String
    Public Property xBairro() As String
        Get
            Return _xBairro
        End Get
        Set(value As String)
            _xBairro = value
        End Set
    End Property

    ''' <summary>
    ''' Comes from the Ibge lookup rather than from the register. In the client branch an empty
    ''' result stops validation.
    ''' </summary>
    Private _cMun As String
    Public Property cMun() As String
        Get
            Return _cMun
        End Get
        Set(value As String)
            _cMun = value
        End Set
    End Property

    Private _xMun As String
    Public Property xMun() As String
        Get
            Return _xMun
        End Get
        Set(value As String)
            _xMun = value
        End Set
    End Property

    Private _UF As String
    Public Property UF() As String
        Get
            Return _UF
        End Get
        Set(value As String)
            _UF = value
        End Set
    End Property

    Private _CEP As String
    Public Property CEP() As String
        Get
            Return _CEP
        End Get
        Set(value As String)
            _CEP = value
        End Set
    End Property

    Private _cPais As String
    Public Property cPais() As String
        Get
            Return _cPais
        End Get
        Set(value As String)
            _cPais = value
        End Set
    End Property


    Private _xPais As String
    Public Property xPais() As String
        Get
            Return _xPais
        End Get
        Set(value As String)
            _xPais = value
        End Set
    End Property

    ''' <summary>
    ''' Built as DDD followed by the phone number, so DDD "11" and phone "55551234" give
    ''' "1155551234" with no separator.
    ''' </summary>
    Private _fone As String
    Public Property fone() As String
        Get
            Return _fone
        End Get
        Set(value As String)
            _fone = value
        End Set
    End Property

    Private _indIEDest As String
    Public Property indIEDest() As String
        Get
            Return _indIEDest
        End Get
        Set(value As String)
            _indIEDest = value
        End Set
    End Property

    Private _IE As String
    Public Property IE() As String
        Get
            Return _IE
        End Get
        Set(value As String)
            _IE = value
        End Set
    End Property

    Private _ISUF As String
    Public Property ISUF() As String
        Get
            Return _ISUF
        End Get
        Set(value As String)
            _ISUF = value
        End Set
    End Property

    Private _IM As String
    Public Property IM() As String
        Get
            Return _IM
        End Get
        Set(value As String)
            _IM = value
        End Set
    End Property

    Private _email As String

    Public Property email() As String
        Get
            Return _email
        End Get
        Set(value As String)
            _email = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the branch in ValidaDadosDestinatario. A value that is neither CLIENTES nor
    ''' FORNECEDORES copies nothing there, and GravaDestinatario treats it as a supplier.
    ''' </summary>
    Private _setorCadastro As SetorCadastro

    Public Property SetorCadastro() As SetorCadastro
        Get
            Return _setorCadastro
        End Get
        Set(value As SetorCadastro)
            _setorCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' In GravaDestinatario it matches gw_clientes.id for clients and gw_fornecedores.codigo for
    ''' suppliers. It is also stored as codigo_destinario.
    ''' </summary>
    Private _codigoDestinatario As Double

    Public Property CodigoDestinatario() As Double
        Get
            Return _codigoDestinatario
        End Get
        Set(value As Double)
            _codigoDestinatario = value
        End Set
    End Property

    ''' <summary>
    ''' Together with _numeroControle, identifies the single gw_nota_destinatario row used by the
    ''' save and load methods.
    ''' </summary>
    Private _idLojaCadastro As Double

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Double)
            _idLojaCadastro = value
        End Set
    End Property


    ''' <summary>
    ''' Newline-separated list of non-fatal problems. ValidaDadosDestinatario clears it, appends to
    ''' it, prefixes a header, and finally throws it as the exception message.
    ''' </summary>
    Private _ocorrencia As String

    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Written to the data_base column through FormataDataMysql.
    ''' </summary>
    Private _dataEmissao As Date

    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(value As Date)
            _dataEmissao = value
        End Set
    End Property

    ''' <summary>
    ''' Second half of the lookup key for gw_nota_destinatario. GravaDestinatario also writes it
    ''' into a newly inserted row.
    ''' </summary>
    Private _numeroControle As Double
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(value As Double)
            _numeroControle = value
        End Set
    End Property

    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    ''' <summary>
    ''' Not filled by ValidaDadosDestinatario; only CarregaInformacoesDestinatario or the caller
    ''' sets it before it is saved as nome_fantasia.
    ''' </summary>
    Private _nomeFantasia As String
    Public Property NomeFantasia() As String
        Get
            Return _nomeFantasia
        End Get
        Set(value As String)
            _nomeFantasia = value
        End Set
    End Property

    Private _estado As String
    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(value As String)
            _estado = value
        End Set
    End Property

    ''' <summary>
    ''' Mapped from the register codes "1", "2" and "9". An unknown code leaves the previous value
    ''' in place, because the field is not reset before the Select Case.
    ''' </summary>
    Private _indicadorIE As NFeIndicadorIE
    Public Property IndicadorIE() As NFeIndicadorIE
        Get
            Return _indicadorIE
        End Get
        Set(value As NFeIndicadorIE)
            _indicadorIE = value
        End Set
    End Property

    Private _iest As String
    Public Property Iest() As String
        Get
            Return _iest
        End Get
        Set(value As String)
            _iest = value
        End Set
    End Property

    ''' <summary>
    ''' Set by GravaDestinatario from the tipo_cliente or tipo_fornecedor column, not from the
    ''' register object loaded during validation.
    ''' </summary>
    Private _tipoPessoa As TipoPessoa
    Public Property TipoPessoa() As TipoPessoa
        Get
            Return _tipoPessoa
        End Get
        Set(value As TipoPessoa)
            _tipoPessoa = value
        End Set
    End Property

    ''' <summary>
    ''' Copies the record into the fields in two tiers. Missing core address data in the client
    ''' branch throws at once. Everything else is gathered in _ocorrencia and thrown together at the
    ''' end, so one call reports every soft problem. The outer Catch rewraps whatever was thrown.
    ''' </summary>
    Public Sub ValidaDadosDestinatario()

        Try

            Dim dtb As New DataTable

            ' Clearing first keeps problems from an earlier call out of this call's final check.
            _ocorrencia = ""

            If _setorCadastro = SetorCadastro.CLIENTES Then

                ' Needed because the field is set to Nothing at the end of every client run;
                ' without it a second call would fail on a null reference.
                If IsNothing(cliente) Then cliente = New cls_cadastro_cliente

                cliente.idLojaCadastro = _idLojaCadastro
                cliente.Codigo = _codigoDestinatario

                ' A False result aborts before any field is overwritten, so the fields keep the
                ' previous recipient's values.
                If Not cliente.CarregaInformacoesClientes(False) Then
                    Throw New Exception("Cliente não encontrado no cadastro,operação cancelada!")
                End If

                _CNPJ = cliente.CPFCNPJ

                ' A natural person's name joins the two register parts with a space, e.g. "A" and
                ' "B" give "A B". Trim drops the extra space when one part is blank.
                If cliente.TipoCliente = "FISICA" Then
                    _xNome = Trim(RemoveAcentos(cliente.NomeFantasia + " " + cliente.SobrenomeRazaoSocial))
                Else
                    _xNome = Trim(RemoveAcentos(cliente.SobrenomeRazaoSocial))
                End If

                _xLgr = Trim(RemoveAcentos(cliente.EnderecoCliente))
                ' These immediate throws end the method before the occurrence list is checked, so
                ' a client missing an address never shows the collected soft problems.
                If _xLgr = "" Then
                    Throw New Exception("Endereço do destinatário não foi informado!")
                End If

                _nro = Trim(RemoveAcentos(cliente.NumeroCliente))
                If _nro = "" Then
                    Throw New Exception("Nº do endereço do destinatário não foi informado!")
                End If

                _xCpl = Trim(RemoveAcentos(cliente.ComplementoCliente))

                _xBairro = Trim(RemoveAcentos(cliente.BairroCliente))
                If _xBairro = "" Then
                    Throw New Exception("Bairro do destinatário não foi informado!")
                End If

                ' The lookup is keyed by city and state with accents removed and spaces trimmed;
                ' its result is read from CodigoMunicipio after ObterCodigoMunicipio runs.
                utilitarios.Ibge.MunicipioProcura = Trim(RemoveAcentos(cliente.CidadeCliente))
                utilitarios.Ibge.EstadoProcura = Trim(RemoveAcentos(cliente.EstadoCliente))
                utilitarios.Ibge.ObterCodigoMunicipio()

                _cMun = utilitarios.Ibge.CodigoMunicipio

                ' This check runs before the city-name check, so the municipality-code message can
                ' come before "Municipio não foi informado!".
                If _cMun = "" Then
                    Throw New Exception("Código do municipio do destinatario não foi informado!")
                End If

                _xMun = Trim(RemoveAcentos(cliente.CidadeCliente))
                If _xMun = "" Then
                    Throw New Exception("Municipio não foi informado!")
                End If

                _UF = Trim(RemoveAcentos(cliente.EstadoCliente))
                If _UF = "" Then
                    Throw New Exception("Uf do destinatário não foi informado!")
                End If

                ' CEP is copied untrimmed, so a value of only spaces passes this emptiness check.
                _CEP = cliente.CEPCliente
                If _CEP = "" Then
                    Throw New Exception("Cep não foi informado!")
                End If

                ' Only an empty DDD and an empty phone together throw here. If just one of them is
                ' empty, the method carries on and the gap is reported later as DDD/TELEFONE
                ' INVÁLIDO.
                _fone = cliente.DDDCliente + cliente.TelefoneCliente
                If _fone = "" Then
                    Throw New Exception("Telefone não foi informado!")
                End If

                ' Any code other than "1", "2" or "9", including empty, only adds an occurrence.
                ' An empty code also adds "INDICADOR DO IE INVÁLIDO" further down, so it produces
                ' two lines.
                Select Case cliente.IndicadorIE
                    Case "1"
                        _indicadorIE = NFeIndicadorIE.CONTRIBUINTE_ICMS
                    Case "2"
                        _indicadorIE = NFeIndicadorIE.ISENTO
                    Case "9"
                        _indicadorIE = NFeIndicadorIE.NAO_CONTRIBUINTE
                    Case Else
                        If _ocorrencia = "" Then
                            _ocorrencia = "INDICAÇÃO DO IE NÃO INFORMADO NO CADASTRO"
                        Else
                            _ocorrencia += vbNewLine & "INDICAÇÃO DO IE NÃO INFORMADO NO CADASTRO"
                        End If
                End Select

                _IE = cliente.InscricaoEstadual

                ' The inscription is checked against the UF only when present, and an invalid one
                ' throws at once instead of joining the occurrence list.
                If Not _IE = "" Then
                    If Not ValidaInscricaoEstadual(_IE, _UF) Then
                        Throw New Exception("Inscrição estadual do destinatário inválida!")
                    End If
                End If

                _email = cliente.EmailCliente

                ' An invalid CPF/CNPJ is collected rather than thrown, so it is reported together
                ' with the other soft problems.
                If Not ValidacaoCPFCNPJ(_CNPJ) Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "CPF/CNPJ INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "CPF/CNPJ INVÁLIDO"
                    End If
                End If

                If _xNome = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "RAZAO SOCIAL/NOME INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "RAZAO SOCIAL/NOME INVÁLIDO"
                    End If
                End If

                If cliente.EnderecoCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "ENDEREÇO INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "ENDEREÇO INVÁLIDO"
                    End If
                End If

                If cliente.NumeroCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "NUMERO ENDEREÇO INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "NUMERO ENDEREÇO INVÁLIDO"
                    End If
                End If

                If cliente.BairroCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "BAIRRO INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "BAIRRO INVÁLIDO"
                    End If
                End If

                If cliente.CidadeCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "CIDADE INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "CIDADE INVÁLIDO"
                    End If
                End If

                If cliente.EstadoCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "ESTADO INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "ESTADO INVÁLIDO"
                    End If
                End If

                If cliente.CEPCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "CEP INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "CEP INVÁLIDO"
                    End If
                End If

                If cliente.TelefoneCliente = "" Or cliente.DDDCliente = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "DDD/TELEFONE INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "DDD/TELEFONE INVÁLIDO"
                    End If
                End If

                If cliente.IndicadorIE = "" Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "INDICADOR DO IE INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "INDICADOR DO IE INVÁLIDO"
                    End If
                End If

                If Not ValidaEmail(cliente.EmailCliente) Then
                    If _ocorrencia = "" Then
                        _ocorrencia = "EMAIL INVÁLIDO"
                    Else
                        _ocorrencia += vbNewLine & "EMAIL INVÁLIDO"
                    End If
                End If

                ' Example: an invalid CPF plus an empty IE indicator ends as the header, then
                ' "INDICAÇÃO DO IE NÃO INFORMADO NO CADASTRO", "CPF/CNPJ INVÁLIDO" and "INDICADOR
                ' DO IE INVÁLIDO", one per line, in check order.
                If Not _ocorrencia = "" Then
                    _ocorrencia = "Ocorrência Cadastro Cliente" & vbNewLine & _ocorrencia
                End If

                ' Released here so the next call loads a fresh object; the throw below still has
                ' _ocorrencia to report.
                cliente = Nothing

            Else

                ' Unlike the client branch, this one throws at once only when the supplier is not
                ' found. Empty address fields and an empty municipality code are not hard stops,
                ' and the inscription is not checked against the UF.
                If _setorCadastro = SetorCadastro.FORNECEDORES Then

                    If IsNothing(fornecedor) Then fornecedor = New cls_cadastro_fornecedor

                    fornecedor.IdLojaCadastro = _idLojaCadastro
                    fornecedor.CodigoFornecedor = _codigoDestinatario

                    If Not fornecedor.CarregaInformacoesFornecedores() Then
                        Throw New Exception("Não foi possível localizar este fornecedor,operação cancelada!")
                    End If

                    _CNPJ = fornecedor.CnpjCpf
                    ' Natural-person suppliers join Nome and RazaoSocial with a space. Legal
                    ' entities use RazaoSocial alone.
                    If fornecedor.Tipo = "FISICA" Then
                        _xNome = Trim(RemoveAcentos(fornecedor.Nome + " " + fornecedor.RazaoSocial))
                    Else
                        _xNome = Trim(RemoveAcentos(fornecedor.RazaoSocial))
                    End If

                    _xLgr = Trim(RemoveAcentos(fornecedor.Endereco))

                    _nro = Trim(RemoveAcentos(fornecedor.Numero))

                    _xCpl = Trim(RemoveAcentos(fornecedor.Complemento))

                    _xBairro = Trim(RemoveAcentos(fornecedor.Bairro))

                    utilitarios.Ibge.MunicipioProcura = Trim(RemoveAcentos(fornecedor.Cidade))
                    utilitarios.Ibge.EstadoProcura = Trim(RemoveAcentos(fornecedor.Estado))
                    utilitarios.Ibge.ObterCodigoMunicipio()
                    _cMun = utilitarios.Ibge.CodigoMunicipio

                    _xMun = Trim(RemoveAcentos(fornecedor.Cidade))

                    _UF = Trim(RemoveAcentos(fornecedor.Estado))

                    _CEP = fornecedor.CEP

                    _fone = fornecedor.DDD + fornecedor.Telefone

                    ' Same code mapping as for clients. An unknown code keeps the previous
                    ' _indicadorIE value and adds an occurrence.
                    Select Case fornecedor.IndicadorIE
                        Case "1"
                            _indicadorIE = NFeIndicadorIE.CONTRIBUINTE_ICMS
                        Case "2"
                            _indicadorIE = NFeIndicadorIE.ISENTO
                        Case "9"
                            _indicadorIE = NFeIndicadorIE.NAO_CONTRIBUINTE
                        Case Else
                            If _ocorrencia = "" Then
                                _ocorrencia = "INDICAÇÃO DO IE NÃO INFORMADO NO CADASTRO"
                            Else
                                _ocorrencia += vbNewLine & "INDICAÇÃO DO IE NÃO INFORMADO NO CADASTRO"
                            End If
                    End Select

                    _IE = fornecedor.InscricaoEstadual

                    _email = fornecedor.Email

                    ' VALIDA OCORRÊNCIAS
                    If Not ValidacaoCPFCNPJ(fornecedor.CnpjCpf) Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "CNPJ INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "CNPJ INVÁLIDO"
                        End If
                    End If

                    ' Checks the raw RazaoSocial, so a natural-person supplier with a Nome but no
                    ' RazaoSocial is still reported.
                    If fornecedor.RazaoSocial = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "RAZÃO SOCIAL INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "RAZÃO SOCIAL INVÁLIDO"
                        End If
                    End If

                    If fornecedor.Endereco = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "ENDEREÇO INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "ENDEREÇO INVÁLIDO"
                        End If
                    End If

                    If fornecedor.Numero = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "NUMERO DO ENDEREÇO INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "NUMERO DO ENDEREÇO INVÁLIDO"
                        End If
                    End If

                    If fornecedor.Bairro = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "BAIRRO INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "BAIRRO INVÁLIDO"
                        End If
                    End If

                    If fornecedor.Cidade = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "CIDADE INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "CIDADE INVÁLIDO"
                        End If
                    End If

                    If fornecedor.Estado = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "ESTADO INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "ESTADO INVÁLIDO"
                        End If
                    End If

                    ' Either part missing is enough to report the phone as invalid.
                    If fornecedor.Telefone = "" Or fornecedor.DDD = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "DDD/TELEFONE INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "DDD/TELEFONE INVÁLIDO"
                        End If
                    End If

                    If fornecedor.IndicadorIE = "" Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "INDICADOR IE INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "INDICADOR IE INVÁLIDO"
                        End If
                    End If

                    If Not ValidaEmail(fornecedor.Email) Then
                        If _ocorrencia = "" Then
                            _ocorrencia = "EMAIL INVÁLIDO"
                        Else
                            _ocorrencia += vbNewLine & "EMAIL INVÁLIDO"
                        End If
                    End If

                    If Not _ocorrencia = "" Then
                        _ocorrencia = "Ocorrência Cadastro Fornecedor" & vbNewLine & _ocorrencia
                    End If

                    ' Released like the client object; a new supplier object is built on the next
                    ' supplier call.
                    fornecedor = Nothing

                End If

            End If

            ' Ocorrencia is cleared at the start of this method, so only problems found in the
            ' current record cause this throw.
            If Not _ocorrencia = "" Then
                Throw New Exception(_ocorrencia)
            End If


        Catch ex As Exception
            ' Callers receive a plain Exception holding only the message text; the original
            ' exception type and stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the fields as they stand and does not validate them. It sets _tipoPessoa from the
    ''' database, finds or creates the row for store plus control number, then updates every column
    ''' of that row in one statement.
    ''' </summary>
    Public Sub GravaDestinatario()

        Try

            Dim aTabelaFisico As DataTable
            Dim idNotaDestinatario As Double
            Dim strDestinatario As String = ""

            aTabelaFisico = New DataTable
            ' Clients are matched on the id column and suppliers on codigo. The defaults differ: a
            ' client whose type is not "FISICA" becomes JURIDICA, while a supplier whose type is
            ' not "JURIDICA" becomes FISICA.
            If _setorCadastro = SetorCadastro.CLIENTES Then

                aTabelaFisico = RealizaConecaoMysqlDataTable("select tipo_cliente from gw_clientes where excluido=0 and id='" & _codigoDestinatario & "'")
                If aTabelaFisico.Rows.Count > 0 Then
                    If aTabelaFisico.Rows(0)("tipo_cliente") = "FISICA" Then
                        _tipoPessoa = TipoPessoa.FISICA
                    Else
                        _tipoPessoa = TipoPessoa.JURIDICA
                    End If
                Else
                    Throw New Exception("Cliente não encontrado no cadastro,operação cancelada!")
                End If
            Else
                ' Any sector other than CLIENTES takes this supplier lookup.
                aTabelaFisico = RealizaConecaoMysqlDataTable("select tipo_fornecedor from gw_fornecedores where excluido=0 and codigo='" & _codigoDestinatario & "'")
                If aTabelaFisico.Rows.Count > 0 Then
                    If aTabelaFisico.Rows(0)("tipo_fornecedor") = "JURIDICA" Then
                        _tipoPessoa = TipoPessoa.JURIDICA
                    Else
                        _tipoPessoa = TipoPessoa.FISICA
                    End If
                Else
                    Throw New Exception("Fornecedor não encontrado no cadastro,operação cancelada!")
                End If
            End If

            ' Find-or-insert: an existing row for this store and control number is reused, so
            ' saving again overwrites it instead of adding another row.
            idNotaDestinatario = 0
            aTabelaFisico = RealizaConecaoMysqlDataTable("select id from gw_nota_destinatario where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If aTabelaFisico.Rows.Count > 0 Then
                idNotaDestinatario = aTabelaFisico.Rows(0)("id")
            Else

                ' The cashier number and operator values come from outside this class. The id is
                ' not returned by the insert, so the select below reads it back.
                RealizaConecaoMysqlDataTable("insert into gw_nota_destinatario (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values ('" & _idLojaCadastro & "','" & EscapaSql(numeroCaixa) & "','" & EscapaSql(codigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "')")

                aTabelaFisico = RealizaConecaoMysqlDataTable("select id from gw_nota_destinatario where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
                If aTabelaFisico.Rows.Count > 0 Then
                    idNotaDestinatario = aTabelaFisico.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o destinatário,operação cancelada!")
                End If

            End If

            ' Text fields pass through EscapaSql, so a field still Nothing is saved as an empty
            ' string. Numeric and date values are concatenated directly. Sector and person type
            ' are stored as the words CLIENTES/FORNECEDORES and FISICA/JURIDICA.
            RealizaConecaoMysqlDataTable("update gw_nota_destinatario set datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                                         "data_base='" & FormataDataMysql(_dataEmissao) & "'," & _
                                         "numero_orcamento='" & _numeroOrcamento & "'," & _
                                         "cnpj_cpf='" & EscapaSql(_CNPJ) & "'," & _
                                         "razao_social='" & EscapaSql(_xNome) & "'," & _
                                         "nome_fantasia='" & EscapaSql(_nomeFantasia) & "'," & _
                                         "endereco='" & EscapaSql(_xLgr) & "'," & _
                                         "numero='" & EscapaSql(_nro) & "'," & _
                                         "complemento='" & EscapaSql(_xCpl) & "'," & _
                                         "bairro='" & EscapaSql(_xBairro) & "'," & _
                                         "codigo_municpio='" & EscapaSql(_cMun) & "'," & _
                                         "nome_municipio='" & EscapaSql(_xMun) & "'," & _
                                         "estado='" & EscapaSql(_UF) & "'," & _
                                         "cep='" & EscapaSql(_CEP) & "'," & _
                                         "telefone='" & EscapaSql(_fone) & "'," & _
                                         "indicador_ie='" & _indicadorIE & "'," & _
                                         "inscricao_estadual='" & EscapaSql(_IE) & "'," & _
                                         "ie_st='" & EscapaSql(_iest) & "'," & _
                                         "im='" & EscapaSql(_IM) & "'," & _
                                         "email='" & EscapaSql(_email) & "'," & _
                                         "tipo_pessoa='" & IIf(_tipoPessoa = MisaLix.TipoPessoa.FISICA, "FISICA", "JURIDICA") & "'," & _
                                         "codigo_destinario='" & _codigoDestinatario & "'," & _
                                         "setor_cadastro='" & IIf(_setorCadastro = SetorCadastro.CLIENTES, "CLIENTES", "FORNECEDORES") & "' where id='" & idNotaDestinatario & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads only name, trade name, code, sector, CPF/CNPJ and inscription from the saved row.
    ''' The address, phone and e-mail fields keep whatever they held before.
    ''' </summary>
    Public Function CarregaInformacoesDestinatario() As Boolean

        Try

            Dim dataTable As DataTable = New DataTable

            dataTable = RealizaConecaoMysqlDataTable("select * from gw_nota_destinatario where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dataTable.Rows.Count > 0 Then

                ' Each column is assigned straight from the row, so a NULL value raises a cast
                ' error; the Catch rethrows it as a message.
                _xNome = dataTable.Rows(0).Item("razao_social")
                _nomeFantasia = dataTable.Rows(0).Item("nome_fantasia")
                _codigoDestinatario = dataTable.Rows(0).Item("codigo_destinario")
                ' Any stored text other than "CLIENTES" becomes FORNECEDORES, the same rule
                ' GravaDestinatario uses when it writes setor_cadastro.
                _setorCadastro = IIf(dataTable.Rows(0).Item("setor_cadastro") = "CLIENTES", SetorCadastro.CLIENTES, SetorCadastro.FORNECEDORES)
                _CNPJ = dataTable.Rows(0).Item("cnpj_cpf")
                _IE = dataTable.Rows(0).Item("inscricao_estadual")

                Return True

            End If

            ' A missing row yields False here, while ObterEmailDestinatario throws in the same
            ' case.
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads the e-mail straight from the saved row by store and control number, without using or
    ''' changing the _email field.
    ''' </summary>
    Public Function ObterEmailDestinatario() As String

        Try

            Dim dataTable As DataTable = New DataTable

            dataTable = RealizaConecaoMysqlDataTable("select * from gw_nota_destinatario where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            If dataTable.Rows.Count > 0 Then
                Return dataTable.Rows(0).Item("email")
            Else
                ' A missing row is reported as an exception rather than as an empty e-mail.
                Throw New Exception("Não foi possível selecionar esta nota fiscal,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Makes a value usable inside the single-quoted SQL literals built above, using
    ''' MySqlHelper.EscapeString to escape quotes and backslashes.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        ' Nothing becomes an empty string, so unset fields are stored as '' rather than causing an
        ' error.
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function


End Class
