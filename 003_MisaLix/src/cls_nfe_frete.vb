' Keeps the freight and volume details of a note, keyed by store id and control number, and stores
' them in the MySQL tables gw_nota_frete and gw_nota_volume. GravaFrete finds or creates the
' freight row, loads the carrier record through the shared transportadora instance when a carrier
' code is set, and overwrites the row with the carrier data. It then replaces or deletes the
' volume row depending on gross weight. CarregaVariavelFrete reads both rows back into the same
' fields. Both methods filter on _idLojaCadastro and _numeroControle, so those must be set before
' either is called.
Imports MySql.Data.MySqlClient

Public Class cls_nfe_frete

    ''' <summary>
    ''' This class never resets the instance between calls. When the carrier code is 0, the update
    ''' in GravaFrete writes whatever carrier values this instance already holds.
    ''' </summary>
    Dim transportadora As New cls_transportadora_cadastro

    Private _moduloFrete As NFeFrete
    Private _numeroControle As Double
    Private _numeroOrcamento As Double

    Private _dataEmissao As Date
    Private _idLojaCadastro As Double

    Private _valorBaseCalculo As Double
    Private _codigoTransportadora As Double

    Private _qtdVolume As Double
    Private _especieVolume As String
    Private _marcaVolume As String
    Private _numeracaoVolume As String
    Private _pesoBruto As Double
    Private _pesoLiquido As Double

    Private _fantasia As String
    Private _razao As String

    Public Property Razao() As String
        Get
            Return _razao
        End Get
        Set(ByVal value As String)
            _razao = value
        End Set
    End Property


    Public Property Fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property

    Public Property PesoLiquido() As Double
        Get
            Return _pesoLiquido
        End Get
        Set(ByVal value As Double)
            _pesoLiquido = value
        End Set
    End Property


    Public Property PesoBruto() As Double
        Get
            Return _pesoBruto
        End Get
        Set(ByVal value As Double)
            _pesoBruto = value
        End Set
    End Property

    Public Property NumeracaoVolume() As String
        Get
            Return _numeracaoVolume
        End Get
        Set(ByVal value As String)
            _numeracaoVolume = value
        End Set
    End Property

    Public Property MarcaVolume() As String
        Get
            Return _marcaVolume
        End Get
        Set(ByVal value As String)
            _marcaVolume = value
        End Set
    End Property

    Public Property EspecieVolume() As String
        Get
            Return _especieVolume
        End Get
        Set(ByVal value As String)
            _especieVolume = value
        End Set
    End Property

    Public Property QtdVolume() As Double
        Get
            Return _qtdVolume
        End Get
        Set(ByVal value As Double)
            _qtdVolume = value
        End Set
    End Property

    Public Property CodigoTransportadora() As Double
        Get
            Return _codigoTransportadora
        End Get
        Set(ByVal value As Double)
            _codigoTransportadora = value
        End Set
    End Property

    Public Property ValorBaseCalculo() As Double
        Get
            Return _valorBaseCalculo
        End Get
        Set(ByVal value As Double)
            _valorBaseCalculo = value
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

    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As Date)
            _dataEmissao = value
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

    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property

    Public Property ModuloFrete() As NFeFrete
        Get
            Return _moduloFrete
        End Get
        Set(ByVal value As NFeFrete)
            _moduloFrete = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string and escapes everything else with
    ''' MySqlHelper.EscapeString, for use inside single-quoted SQL literals. Numeric fields are
    ''' concatenated into the SQL without passing through here.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor.ToString())
    End Function

    Public Sub GravaFrete()
        Try

            Dim TabelaSQL As New DataTable
            Dim idNota As Double = 0

            ' Only rows not marked excluido count, so a logically deleted freight row leads to a
            ' new insert rather than reuse.
            TabelaSQL = RealizaConecaoMysqlDataTable("select id from gw_nota_frete where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")

            If TabelaSQL.Rows.Count > 0 Then
                idNota = TabelaSQL.Rows(0)("id")
            Else
                ' The insert sets only the identifying and operator columns. The update below
                ' fills in everything else, and the id is read back with the same select.
                RealizaConecaoMysqlDataTable("insert into gw_nota_frete (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "')")
                TabelaSQL = RealizaConecaoMysqlDataTable("select id from gw_nota_frete where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
                If TabelaSQL.Rows.Count > 0 Then
                    idNota = TabelaSQL.Rows(0)("id")
                Else
                    ' Raised only if the row just inserted cannot be found again. The catch below
                    ' rethrows it with the same message.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' A code of 0 or less skips loading the carrier, so the update uses the instance's
            ' existing values.
            If _codigoTransportadora > 0 Then
                transportadora.IdLojaCadastro = _idLojaCadastro
                transportadora.IdCadastro = _codigoTransportadora
                Call transportadora.CarregaVariaveis()
            End If



            ' xNome gets Razao plus a space plus Fantasia when the Cnpj has 11 characters or
            ' fewer, for example an 11-digit document. A 14-digit one gets Razao alone, and a
            ' Nothing Cnpj has Len 0, so it takes the first branch. IE becomes "ISENTO" when
            ' Isento is True. IIf evaluates both branches before choosing. Number is escaped
            ' separately and joined to Endereco with a space.
            RealizaConecaoMysqlDataTable("update gw_nota_frete set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',modulo_frete='" & _moduloFrete & "',CNPJ='" & EscapaSql(transportadora.Cnpj) & "',xNome='" & EscapaSql(IIf(Len(transportadora.Cnpj) <= 11, transportadora.Razao & " " & transportadora.Fantasia, transportadora.Razao)) & "',IE='" & EscapaSql(IIf(transportadora.Isento = True, "ISENTO", transportadora.Ie)) & "',xEnder='" & EscapaSql(transportadora.Endereco) & " " & EscapaSql(transportadora.Numero) & "',xMun='" & EscapaSql(transportadora.Cidade) & "',UF='" & EscapaSql(transportadora.Estado) & "',codigo='" & _codigoTransportadora & "',fantasia='" & EscapaSql(transportadora.Fantasia) & "',razao='" & EscapaSql(transportadora.Razao) & "' where id='" & idNota & "'")
            ' Gross weight alone decides whether volume data is kept. If it is 0 or negative, the
            ' volume row is removed even when quantity or species are filled in.
            If _pesoBruto > 0 Then
                ' Deleting every live volume row for the key before the insert leaves exactly one
                ' row after each save.
                RealizaConecaoMysqlDataTable("delete from gw_nota_volume where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
                RealizaConecaoMysqlDataTable("insert into gw_nota_volume (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,numero_controle,numero_orcamento,qVol,esp,marca,nVol,pesoL,pesoB) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & FormataDataMysql(_dataEmissao) & "','" & _numeroControle & "','" & _numeroOrcamento & "','" & _qtdVolume & "','" & EscapaSql(_especieVolume) & "','" & EscapaSql(_marcaVolume) & "','" & EscapaSql(_numeracaoVolume) & "','" & FormataMoedaMysql4CasasDecimais(_pesoLiquido) & "','" & FormataMoedaMysql4CasasDecimais(_pesoBruto) & "')")
            Else
                RealizaConecaoMysqlDataTable("delete from gw_nota_volume where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
            End If
        Catch ex As Exception
            ' The new exception carries only the message text, so the original type and stack
            ' trace do not reach the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when a live freight row exists for the key and False otherwise. Only codigo,
    ''' fantasia and razao are read back from that row, and the other carrier columns are ignored.
    ''' Values are assigned by implicit conversion, so these columns must not hold NULL.
    ''' </summary>
    Public Function CarregaVariavelFrete() As Boolean
        Try
            Dim Tabela As New DataTable

            Tabela = RealizaConecaoMysqlDataTable("select * from gw_nota_frete where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")

            If Tabela.Rows.Count > 0 Then

                _codigoTransportadora = Tabela.Rows(0)("codigo")
                _fantasia = Tabela.Rows(0)("fantasia")
                _razao = Tabela.Rows(0)("razao")
                ' Volume fields are overwritten only when a volume row exists. If none is found,
                ' the fields keep whatever values they held before the call.
                Tabela = RealizaConecaoMysqlDataTable("select * from gw_nota_volume where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
                If Tabela.Rows.Count > 0 Then
                    _qtdVolume = Tabela.Rows(0)("qVol")
                    _especieVolume = Tabela.Rows(0)("esp")
                    _marcaVolume = Tabela.Rows(0)("marca")
                    _numeracaoVolume = Tabela.Rows(0)("nVol")
                    _pesoLiquido = Tabela.Rows(0)("pesoL")
                    _pesoBruto = Tabela.Rows(0)("pesoB")
                End If

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
