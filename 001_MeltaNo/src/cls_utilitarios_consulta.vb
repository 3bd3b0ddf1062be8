' Holds one address, its postal code (CEP) and the result of two lookups, each returning a Boolean
' instead of throwing. ConsultaCep fills the street, district, city and state fields from an
' 8-digit CEP. It tries the local MySQL tables first and asks the PHP service on
' ServidorBancoGw:PortaWamp only when the first five digits are not indexed.
' VerificaAreaAtendimento sends the address fields, which ConsultaCep can have filled, to the same
' service and keeps the coordinates, distance and time it returns. On any failure both leave a
' message in Ocorrencia.
Imports Newtonsoft.Json

Public Class cls_utilitarios_consulta

    Private _endereco As String
    Private _cep As String
    Private _bairro As String
    Private _cidade As String
    Private _estado As String
    Private _ocorrencia As String
    Private _enderecoNumero As String
    Private _latitude As String
    Private _longitude As String
    Private _distancia As String
    Private _distanciaTexto As String
    Private _mediaTempo As String

    Public Property MediaTempo() As String
        Get
            Return _mediaTempo
        End Get
        Set(ByVal value As String)
            _mediaTempo = value
        End Set
    End Property

    Public Property DistanciaTexto() As String
        Get
            Return _distanciaTexto
        End Get
        Set(ByVal value As String)
            _distanciaTexto = value
        End Set
    End Property

    Public Property Distancia() As String
        Get
            Return _distancia
        End Get
        Set(ByVal value As String)
            _distancia = value
        End Set
    End Property

    Public Property Longitude() As String
        Get
            Return _longitude
        End Get
        Set(ByVal value As String)
            _longitude = value
        End Set
    End Property

    Public Property Latitude() As String
        Get
            Return _latitude
        End Get
        Set(ByVal value As String)
            _latitude = value
        End Set
    End Property

    Public Property EnderecoNumero() As String
        Get
            Return _enderecoNumero
        End Get
        Set(ByVal value As String)
            _enderecoNumero = value
        End Set
    End Property

    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property

    Public Property Cidade() As String
        Get
            Return _cidade
        End Get
        Set(ByVal value As String)
            _cidade = value
        End Set
    End Property

    Public Property Bairro() As String
        Get
            Return _bairro
        End Get
        Set(ByVal value As String)
            _bairro = value
        End Set
    End Property

    Public Property Cep() As String
        Get
            Return _cep
        End Get
        Set(ByVal value As String)
            _cep = value
        End Set
    End Property

    Public Property Endereco() As String
        Get
            Return _endereco
        End Get
        Set(ByVal value As String)
            _endereco = value
        End Set
    End Property


    ''' <summary>
    ''' The query carries all parameters, and the POST body stays empty. The reply lines are joined
    ''' with no separators before being parsed as JSON. The parsed object is read by key through
    ''' late binding.
    ''' </summary>
    Public Function VerificaAreaAtendimento() As Boolean

        Try
            Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwMapDeliveryPhp/clientes.php?acao=VERIFICA ATENDIMENTO CLIENTE&idloja=" & Idloja & "&endereco=" & System.Net.WebUtility.UrlEncode(_endereco) & "&numero=" & System.Net.WebUtility.UrlEncode(_enderecoNumero) & "&bairro=" & System.Net.WebUtility.UrlEncode(_bairro) & "&cidade=" & System.Net.WebUtility.UrlEncode(_cidade) & "&enderecoEmpresa=" & EnderecoEmpresa & " " & NumeroEmpresa & "," & BairroEmpresa & "," & CidadeEmpresa)
            request.ContentType = "application/json; charset=utf-8"
            request.Accept = "application/json, text/javascript, */*"
            request.Method = "POST"
            Dim response As System.Net.WebResponse = request.GetResponse()
            Dim data As System.IO.Stream = response.GetResponseStream()

            Dim leData As String = ""

            Using sr As New System.IO.StreamReader(data)

                While Not sr.EndOfStream
                    leData += sr.ReadLine()
                End While

            End Using

            Dim objetoLeitura = JsonConvert.DeserializeObject(leData)

            ' These five fields are assigned before the success check, so a failure reply also
            ' overwrites any earlier coordinates and distances. The key read for the distance text
            ' is "distanciaTexo", spelled exactly as here.
            _latitude = objetoLeitura("latitude")
            _longitude = objetoLeitura("longitude")
            _distancia = objetoLeitura("distancia")
            _distanciaTexto = objetoLeitura("distanciaTexo")
            _mediaTempo = objetoLeitura("media")

            ' This endpoint signals success with "sucesso", while the CEP reply checked in
            ' ConsultaCep uses "success".
            If objetoLeitura("retorno") = "sucesso" Then
                Return True
            Else
                _ocorrencia = objetoLeitura("msgerror")
                Return False
            End If

        Catch ex As Exception
            ' Network errors, unreadable JSON and failed conversions all end here, so the caller
            ' only sees False and the message.
            _ocorrencia = ex.Message
            Return False
        End Try

    End Function

    Public Function ConsultaCep() As Boolean

        Try
            ' The CEP must be 8 characters and numeric, so "01310-100" returns False while
            ' "01310100" passes. In that early exit Ocorrencia is not set.
            If Not IsNumeric(_cep) Then
                Return False
            Else
                If Not Len(_cep) = 8 Then Return False
            End If

            Dim varCep5 As String = _cep
            ' The index is keyed by the first five digits: "01310100" becomes "01310".
            varCep5 = Mid(varCep5, 1, 5)
            Dim dtConsultaMySql As New DataTable

            dtConsultaMySql = RealizaConecaoMysqlDinamicaDataTable("select uf from cep_log_index where cep5='" & varCep5 & "'", 1, 30, True)
            If dtConsultaMySql.Rows.Count > 0 Then
                Dim _uf As String = dtConsultaMySql.Rows(0).Item("uf")
                varCep5 = _cep
                ' Rebuilds the hyphenated form the state table stores. Mid from position 6 takes
                ' the rest, so "01310100" becomes "01310-100".
                varCep5 = Mid(varCep5, 1, 5) & "-" & Mid(varCep5, 6, 8)
                dtConsultaMySql = Nothing

                ' The table name is the uf value itself, so each state has its own table with
                ' tp_logradouro, logradouro, bairro and cidade columns.
                dtConsultaMySql = RealizaConecaoMysqlDinamicaDataTable("select * from " & _uf & " where cep='" & varCep5 & "'", 1, 30, True)
                If dtConsultaMySql.Rows.Count > 0 Then
                    ' Street type and name are joined with a space, then the text is uppercased
                    ' and passed through RemoveAcentos, as are district, city and state.
                    _endereco = UCase(RemoveAcentos(dtConsultaMySql.Rows(0).Item("tp_logradouro") & " " & dtConsultaMySql.Rows(0).Item("logradouro")))
                    _bairro = UCase(RemoveAcentos(dtConsultaMySql.Rows(0).Item("bairro")))
                    _cidade = UCase(RemoveAcentos(dtConsultaMySql.Rows(0).Item("cidade")))
                    _estado = UCase(RemoveAcentos(_uf))
                    Return True
                Else
                    ' If the prefix was indexed but the full CEP has no row, this returns False
                    ' without trying the web service or setting Ocorrencia.
                    Return False
                End If
            Else
                ' Only reached when the five-digit prefix is not in cep_log_index.
                Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwMapDeliveryPhp/clientes.php?cep=" & _cep & "&acao=CONSULTA CEP")
                request.ContentType = "application/json; charset=utf-8"
                request.Accept = "application/json, text/javascript, */*"
                request.Method = "POST"
                Dim response As System.Net.WebResponse = request.GetResponse()
                Dim data As System.IO.Stream = response.GetResponseStream()

                Dim leData As String = ""

                Using sr As New System.IO.StreamReader(data)

                    While Not sr.EndOfStream
                        leData += sr.ReadLine()
                    End While

                End Using

                Dim objetoLeitura = JsonConvert.DeserializeObject(leData)

                ' This reply is a JSON array, and only its first element is read.
                If objetoLeitura(0)("retorno") = "success" Then
                    ' The returned CEP loses its hyphen, so _cep is again 8 digits. Unlike the
                    ' database path, these values are kept without uppercasing or accent removal.
                    _cep = Replace(objetoLeitura(0)("cep"), "-", "")
                    _endereco = objetoLeitura(0)("logradouro")
                    _bairro = objetoLeitura(0)("bairro")
                    _cidade = objetoLeitura(0)("cidade")
                    _estado = objetoLeitura(0)("estado")
                    Return True
                Else
                    _ocorrencia = objetoLeitura(0)("msgerror")
                    Return False
                End If

            End If

        Catch ex As Exception
            ' Database errors land here too, such as a null uf value that cannot become a String.
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function


End Class
