' Holds a fiscal note's issuer data and moves it between the licence settings in mdllicenca and
' the gw_nota_emitente table. ValidaEmitente fills the fields from mdllicenca, checking the
' required ones and looking up the municipality code and tax regime. GravarEmitente then finds or
' creates the row for the current store and control number and writes those fields into it.
' CarregaInformacaoEmitente reads back only the company name for the same key. IdLojaCadastro and
' NumeroControle form that shared key, so they must be set before any of the three methods runs.
Imports MySql.Data.MySqlClient

Public Class cls_emitente
    ''' <summary>
    ''' Its Ibge helper turns the licence state and city into the municipality code inside
    ''' ValidaEmitente.
    ''' </summary>
    Private utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Kept for the object's lifetime; ValidaEmitente gives it the store id before asking it to
    ''' load the regime.
    ''' </summary>
    Private regimeTributario As New cls_regime_tributario
    Private _cnpj As String
    Private _xNome As String
    Private _xFant As String
    Private _xLgr As String
    Private _nro As String
    Private _xCpl As String
    Private _xBairro As String
    Private _cMun As String
    Private _xMun As String
    Private _UF As String
    Private _CEP As String
    Private _cPais As String
    Private _xPais As String
    Private _fone As String
    Private _IE As String
    Private _IEST As String
    Private _IM As String
    Private _CNAE As String
    Private _CRT As String
    Private _codigoFornecedor As String
    Private _plano1 As String
    Private _plano2 As String
    Private _plano3 As String
    Private _plano4 As String
    ''' <summary>
    ''' Together with _numeroControle, this selects the gw_nota_emitente row in every query of this
    ''' class.
    ''' </summary>
    Private _idLojaCadastro As Double
    Private _numeroControle As Double
    Private _dataEmissao As Date
    Private _numeroOrcamento As Double
    ''' <summary>
    ''' Filled from the same licence state as _UF. GravarEmitente writes this field, not _UF, to the
    ''' estado column.
    ''' </summary>
    Private _estado As String

    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property
    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As Date)
            _dataEmissao = value
        End Set
    End Property
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property
    Public Property Plano4() As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property
    Public Property Plano3() As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property
    Public Property Plano2() As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property
    Public Property Plano1() As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property
    Public Property CodigoFornecedor() As String
        Get
            Return _codigoFornecedor
        End Get
        Set(ByVal value As String)
            _codigoFornecedor = value
        End Set
    End Property
    Public Property CRT() As String
        Get
            Return _CRT
        End Get
        Set(ByVal value As String)
            _CRT = value
        End Set
    End Property
    Public Property CNAE() As String
        Get
            Return _CNAE
        End Get
        Set(ByVal value As String)
            _CNAE = value
        End Set
    End Property
    Public Property IM() As String
        Get
            Return _IM
        End Get
        Set(ByVal value As String)
            _IM = value
        End Set
    End Property
    Public Property IEST() As String
        Get
            Return _IEST
        End Get
        Set(ByVal value As String)
            _IEST = value
        End Set
    End Property
    Public Property IE() As String
        Get
            Return _IE
        End Get
        Set(ByVal value As String)
            _IE = value
        End Set
    End Property
    Public Property fone() As String
        Get
            Return _fone
        End Get
        Set(ByVal value As String)
            _fone = value
        End Set
    End Property
    Public Property xPais() As String
        Get
            Return _xPais
        End Get
        Set(ByVal value As String)
            _xPais = value
        End Set
    End Property
    Public Property cPais() As String
        Get
            Return _cPais
        End Get
        Set(ByVal value As String)
            _cPais = value
        End Set
    End Property
    Public Property CEP() As String
        Get
            Return _CEP
        End Get
        Set(ByVal value As String)
            _CEP = value
        End Set
    End Property
    Public Property UF() As String
        Get
            Return _UF
        End Get
        Set(ByVal value As String)
            _UF = value
        End Set
    End Property
    Public Property xMun() As String
        Get
            Return _xMun
        End Get
        Set(ByVal value As String)
            _xMun = value
        End Set
    End Property
    Public Property cMun() As String
        Get
            Return _cMun
        End Get
        Set(ByVal value As String)
            _cMun = value
        End Set
    End Property
    Public Property xBairro() As String
        Get
            Return _xBairro
        End Get
        Set(ByVal value As String)
            _xBairro = value
        End Set
    End Property
    Public Property xCpl() As String
        Get
            Return _xCpl
        End Get
        Set(ByVal value As String)
            _xCpl = value
        End Set
    End Property
    Public Property nro() As String
        Get
            Return _nro
        End Get
        Set(ByVal value As String)
            _nro = value
        End Set
    End Property
    Public Property xLgr() As String
        Get
            Return _xLgr
        End Get
        Set(ByVal value As String)
            _xLgr = value
        End Set
    End Property
    Public Property xFant() As String
        Get
            Return _xFant
        End Get
        Set(ByVal value As String)
            _xFant = value
        End Set
    End Property
    Public Property xNome() As String
        Get
            Return _xNome
        End Get
        Set(ByVal value As String)
            _xNome = value
        End Set
    End Property
    Public Property CNPJ() As String
        Get
            Return _cnpj
        End Get
        Set(ByVal value As String)
            _cnpj = value
        End Set
    End Property

    ''' <summary>
    ''' Loads only razao_social into _xNome; every other field keeps whatever it held before the
    ''' call.
    ''' </summary>
    Public Sub CarregaInformacaoEmitente()
        Try

            Dim dados As New DataTable

            ' Matches only rows not marked excluido, for the current store and control number.
            dados = RealizaConecaoMysqlDataTable("select * from gw_nota_emitente where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")

            ' If several rows match, the first one returned is used.
            If dados.Rows.Count > 0 Then
                _xNome = dados.Rows(0)("razao_social")
            Else
                ' No matching row means GravarEmitente has not yet stored this issuer, so the call
                ' fails instead of leaving _xNome unchanged.
                Throw New Exception("Não foi possível selecionar o numero da nota fiscal,operação cancelada!")
            End If

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message text, for this
            ' throw and for database errors alike.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the issuer data from mdllicenca into the fields and checks it in a fixed order. The
    ''' first failed check throws, so the fields read before that point stay overwritten while the
    ''' later ones keep their old values. It must run before GravarEmitente, which writes whatever
    ''' the fields hold.
    ''' </summary>
    Public Sub ValidaEmitente()

        Try

            ' The CNPJ is checked for presence before ValidacaoCPFCNPJ is asked whether it is
            ' valid.
            If mdllicenca.CnpjEmpresa = "" Then Throw New Exception("Cnpj da empresa não foi informado,operação cancelada!")

            _cnpj = mdllicenca.CnpjEmpresa
            If Not ValidacaoCPFCNPJ(_cnpj) Then Throw New Exception("Cnpj da empresa emitente inválido!")

            _xNome = mdllicenca.RazaoSocial
            _xFant = mdllicenca.NomeFantasia

            If _xNome = "" Then Throw New Exception("Razão Social da empresa emitente não foi informado,operação cancelada!")
            If _xFant = "" Then Throw New Exception("Nome Fantasia não foi informado!")

            _xLgr = mdllicenca.EnderecoEmpresa
            If _xLgr = "" Then Throw New Exception("Endereço do emitente inválido!")

            _nro = mdllicenca.NumeroEmpresa
            If _nro = "" Then Throw New Exception("Numero do endereço do emitente não foi informado,operação cancelada!")

            ' The complement is optional and is not checked, unlike the other address parts.
            _xCpl = mdllicenca.ComplementoEmpresa
            _xBairro = mdllicenca.BairroEmpresa
            If _xBairro = "" Then Throw New Exception("Bairro não foi informado,operação cancelada!")

            ' Both search keys must be set before ObterCodigoMunicipio runs, because the code is
            ' read from the helper afterwards.
            utilitarios.Ibge.EstadoProcura = mdllicenca.EstadoEmpresa
            utilitarios.Ibge.MunicipioProcura = mdllicenca.CidadeEmpresa
            utilitarios.Ibge.ObterCodigoMunicipio()

            _cMun = utilitarios.Ibge.CodigoMunicipio
            _xMun = mdllicenca.CidadeEmpresa
            _UF = mdllicenca.EstadoEmpresa

            _CEP = mdllicenca.CepEmpresa
            If _CEP = "" Then Throw New Exception("Cep do emitente inválido!")

            ' DDD and number are joined with no separator, for example "11" and "33334444" give
            ' "1133334444". Only a phone that is empty after joining fails the check, so either
            ' part alone is enough.
            _fone = mdllicenca.DddFixoEmpresa & mdllicenca.TelefoneEmpresa
            If _fone = "" Then Throw New Exception("Telefone do emitente inválido!")

            _IE = mdllicenca.IeEmpresa
            If _IE = "" Then Throw New Exception("Inscrição Estadual do Emitente inválido!")
            ' The state registration is checked against _UF, so _UF must already be filled by the
            ' lines above.
            If Not ValidaInscricaoEstadual(_IE, _UF) Then Throw New Exception("Inscrição estadual inválida!")

            ' Both are stored as empty strings on every run; only IM comes from the licence, and
            ' it is not checked.
            _IEST = ""
            _IM = mdllicenca.ImEmpresa
            _CNAE = ""

            ' The regime is loaded per store, so _idLojaCadastro must be set before this method is
            ' called.
            regimeTributario.idLojaCadastro = _idLojaCadastro
            If Not regimeTributario.CarregaRegimeTributario() Then Throw New Exception("Regime tributário não informado no cadastro do sistema,operação cancelada!")

            ' The description must equal "SIMPLES NACIONAL" exactly. That text gives CRT "1",
            ' while any other description, such as "LUCRO PRESUMIDO", gives "3".
            If regimeTributario.DescricaoRegimeTributario = "SIMPLES NACIONAL" Then
                _CRT = "1"
            Else
                _CRT = "3"
            End If

            _estado = mdllicenca.EstadoEmpresa

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message text, for this
            ' throw and for database errors alike.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Stores the fields in a find-or-create manner. It looks up the row for the current store and
    ''' control number, inserts a minimal one if none exists, and then updates that row with every
    ''' issuer field. Calling it twice for the same key updates the same row instead of adding a
    ''' second one.
    ''' </summary>
    Public Sub GravarEmitente()

        Try

            Dim dados As New DataTable
            Dim idnota As Double

            idnota = 0

            ' The lookup ignores rows marked excluido, so a deleted row for the same key leads to
            ' a new insert.
            dados = RealizaConecaoMysqlDataTable("select id from gw_nota_emitente where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")

            If dados.Rows.Count > 0 Then
                idnota = dados.Rows(0)("id")
            Else

                ' The new row carries only the key, the cash register number and the operator who
                ' opened the session. The issuer data is filled in by the update below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_emitente (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values ('" & _idLojaCadastro & "','" & EscapaSql(mdllicenca.NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "')")

                ' The new id is found by repeating the key lookup rather than from the insert
                ' itself.
                dados = RealizaConecaoMysqlDataTable("select id from gw_nota_emitente where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")

                If dados.Rows.Count > 0 Then
                    idnota = dados.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o emitente,operação cancelada!")
                End If

            End If

            ' Refreshes datahora to the current time on every save and writes DataEmissao as
            ' data_base. The update also sets NumeroOrcamento and all issuer fields. Fields never
            ' filled, for example when ValidaEmitente was skipped, are written as empty strings
            ' through EscapaSql. The municipality name is read through the xMun property, which
            ' returns the same field.
            RealizaConecaoMysqlDataTable("update gw_nota_emitente set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',cnpj_cpf='" & EscapaSql(_cnpj) & "',razao_social='" & EscapaSql(_xNome) & "',nome_fantasia='" & EscapaSql(_xFant) & "',endereco='" & EscapaSql(_xLgr) & "',numero='" & EscapaSql(_nro) & "',complemento='" & EscapaSql(_xCpl) & "',bairro='" & EscapaSql(_xBairro) & "',codigo_municpio='" & EscapaSql(_cMun) & "',nome_municipio='" & EscapaSql(xMun) & "',estado='" & EscapaSql(_estado) & "',cep='" & EscapaSql(_CEP) & "',telefone='" & EscapaSql(_fone) & "',inscricao_estadual='" & EscapaSql(_IE) & "',ie_st='" & EscapaSql(_IEST) & "',im='" & EscapaSql(_IM) & "',cnae='" & EscapaSql(_CNAE) & "',codigo_regime_tributario='" & EscapaSql(_CRT) & "' where id='" & idnota & "'")


        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message text.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares a text value to sit inside single quotes in the SQL strings above. A Nothing value
    ''' becomes an empty string, and quotes and backslashes are escaped by MySqlHelper.EscapeString.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function


End Class
