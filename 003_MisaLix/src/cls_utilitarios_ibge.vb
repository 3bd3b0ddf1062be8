' Resolves a municipality name and state abbreviation into numeric codes. Callers set
' MunicipioProcura and EstadoProcura first, call ObterCodigoMunicipio or ObterCodigoEstado, and
' read CodigoMunicipio, CodigoEstado and NomeCompletoEstado after a True return, since the methods
' only communicate through these fields. The municipality lookup queries the gw_cadastro_municipio
' table through RealizaConecaoMysqlDataTable from the imported module. The state lookup uses a
' fixed table in code and touches no database. Both methods turn any failure into a plain
' Exception that carries only the original message.
Imports MisaLix.MdlFuncoesGerais
Imports MySql.Data.MySqlClient

Public Class cls_utilitarios_ibge

    Private _municipioProcura As String

    Public Property MunicipioProcura() As String
        Get
            Return Me._municipioProcura
        End Get
        Set(ByVal value As String)
            Me._municipioProcura = value
        End Set
    End Property
    Private _estadoProcura As String
    Public Property EstadoProcura() As String
        Get
            Return Me._estadoProcura
        End Get
        Set(ByVal value As String)
            Me._estadoProcura = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the database column codigo by implicit conversion. A failed lookup leaves the
    ''' previous value in place.
    ''' </summary>
    Private _codigoMunicipio As Double

    Public Property CodigoMunicipio() As Double
        Get
            Return Me._codigoMunicipio
        End Get
        Set(ByVal value As Double)
            Me._codigoMunicipio = value
        End Set
    End Property
    Private _codigoEstado As Double

    Public Property CodigoEstado() As Double
        Get
            Return Me._codigoEstado
        End Get
        Set(ByVal value As Double)
            Me._codigoEstado = value
        End Set
    End Property
    Private _nomeCompletoEstado As String

    Public Property NomeCompletoEstado() As String
        Get
            Return Me._nomeCompletoEstado
        End Get
        Set(ByVal value As String)
            Me._nomeCompletoEstado = value
        End Set
    End Property
    ''' <summary>
    ''' Matches rows whose municipio and uf equal the inputs exactly and takes the code from the
    ''' first row returned. On no match it returns False without clearing CodigoMunicipio, so
    ''' callers must check the result before reading the code.
    ''' </summary>
    Public Function ObterCodigoMunicipio() As Boolean
        Try
            Dim tabela As New DataTable()
            ' A Nothing input becomes an empty string before escaping. Both values are escaped
            ' because they are concatenated straight into the SQL text.
            tabela = RealizaConecaoMysqlDataTable("select * from gw_cadastro_municipio where municipio='" & MySqlHelper.EscapeString(If(Me._municipioProcura, "")) _
                                                  & "' and uf='" & MySqlHelper.EscapeString(If(Me._estadoProcura, "")) & "'")
            If tabela.Rows.Count > 0 Then
                ' If several rows match, only the first one counts.
                Me._codigoMunicipio = tabela.Rows(0).Item("codigo")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Callers receive a base Exception holding only the message; the original exception
            ' type and stack trace are dropped.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps 27 two-letter abbreviations, compared by exact string match, to a numeric code and an
    ''' uppercase full name without accents. For example, "SP" sets 35 and "SAO PAULO" and returns
    ''' True.
    ''' </summary>
    Public Function ObterCodigoEstado() As Boolean

        Try

            Select Case _estadoProcura

                Case "AC"
                    _codigoEstado = 12
                    _nomeCompletoEstado = "ACRE"
                Case "AL"
                    Me._codigoEstado = 27
                    _nomeCompletoEstado = "ALAGOAS"

                Case "AM"
                    Me._codigoEstado = 13
                    _nomeCompletoEstado = "AMAZONAS"
                Case "AP"
                    Me._codigoEstado = 16
                    _nomeCompletoEstado = "AMAPA"
                Case "BA"
                    Me._codigoEstado = 29
                    _nomeCompletoEstado = "BAHIA"
                Case "CE"
                    Me._codigoEstado = 23
                    _nomeCompletoEstado = "CEARA"
                Case "DF"
                    Me._codigoEstado = 53
                    _nomeCompletoEstado = "DISTRITO FEDERAL"
                Case "ES"
                    Me._codigoEstado = 32
                    _nomeCompletoEstado = "ESPIRITO SANTO"
                Case "GO"
                    Me._codigoEstado = 52
                    _nomeCompletoEstado = "GOIAS"
                Case "MA"
                    Me._codigoEstado = 21
                    _nomeCompletoEstado = "MARANHAO"
                Case "MS"
                    Me._codigoEstado = 50
                    _nomeCompletoEstado = "MATO GROSSO DO SUL"
                Case "MT"
                    Me._codigoEstado = 51
                    _nomeCompletoEstado = "MATO GROSSO"
                Case "MG"
                    Me._codigoEstado = 31
                    _nomeCompletoEstado = "MINAS GERAIS"
                Case "PA"
                    Me._codigoEstado = 15
                    _nomeCompletoEstado = "PARA"
                Case "PB"
                    Me._codigoEstado = 25
                    _nomeCompletoEstado = "PARAIBA"
                Case "PE"
                    Me._codigoEstado = 26
                    _nomeCompletoEstado = "PERNAMBUCO"
                Case "PI"
                    Me._codigoEstado = 22
                    _nomeCompletoEstado = "PIAUI"
                Case "PR"
                    Me._codigoEstado = 41
                    _nomeCompletoEstado = "PARANA"
                Case "RJ"
                    Me._codigoEstado = 33
                    _nomeCompletoEstado = "RIO DE JANEIRO"
                Case "RN"
                    Me._codigoEstado = 24
                    _nomeCompletoEstado = "RIO GRANDE DO NORTE"
                Case "RO"
                    Me._codigoEstado = 11
                    _nomeCompletoEstado = "RONDONIA"
                Case "RR"
                    Me._codigoEstado = 14
                    _nomeCompletoEstado = "RORAIMA"
                Case "RS"
                    Me._codigoEstado = 43
                    _nomeCompletoEstado = "RIO GRANDE DO SUL"
                Case "SC"
                    Me._codigoEstado = 42
                    _nomeCompletoEstado = "SANTA CATARINA"
                Case "SE"
                    Me._codigoEstado = 28
                    _nomeCompletoEstado = "SERGIPE"
                Case "SP"
                    Me._codigoEstado = 35
                    _nomeCompletoEstado = "SAO PAULO"
                Case "TO"
                    Me._codigoEstado = 17
                    _nomeCompletoEstado = "TOCANTINS"
                ' Any unlisted value, including Nothing, resets both outputs to 0 and an empty
                ' string. Unlike the municipality lookup, this leaves no stale result from an
                ' earlier call.
                Case Else
                    Me._codigoEstado = 0
                    _nomeCompletoEstado = ""
                    Return False
            End Select
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
