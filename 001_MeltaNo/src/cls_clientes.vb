''' <summary>
''' Holds one delivery customer's data in private fields behind plain properties, and moves it to
''' and from the MySQL tables gw_clientes and gw_contatos_gerais through SQL strings run by
''' mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable. ConsultaClienteTelefone finds a customer
''' id by phone and puts it in _codigoCliente. CarregaVariaveisCliente reads _codigoCliente to load
''' part of the record back into the fields. GravaDadosCliente inserts a row when _codigoCliente is
''' not numeric, then writes every field with one update and returns the id. GravaContato links the
''' phone to the customer in _codigoCliente and refuses a phone already linked.
''' </summary>
Public Class cls_clientes

    Private _idlojaCadastro As String
    Private _codigoCliente As String
    Private _nomeCliente As String
    Private _sobreNomeCliente As String
    Private _telefone As String
    Private _endereco As String
    Private _bairro As String
    Private _cidade As String
    Private _numeroEndereco As String
    Private _ddd As String
    Private _cpf As String
    Private _sexo As String
    Private _complemento As String
    Private _obsCliente As String
    ''' <summary>
    ''' Delivery fee, written to valortaxa through FormataMoedaMysql rather than through EscapaSql
    ''' like the text fields.
    ''' </summary>
    Private _taxaEntrega As Double
    Private _cep As String
    Private _email As String
    Private _dataAniversario As String
    Private _latitude As String
    Private _longitude As String
    Private _mediaTempo As String
    Private _distanciaTexto As String
    Private _deliveryNomeTabela As String
    ''' <summary>
    ''' Concatenated into the update in its default string form, without passing through EscapaSql.
    ''' </summary>
    Private _deliveryNumeroTabela As Double

    Public Property DeliveryNumeroTabela() As Double
        Get
            Return _deliveryNumeroTabela
        End Get
        Set(ByVal value As Double)
            _deliveryNumeroTabela = value
        End Set
    End Property

    Public Property DeliveryNomeTabela() As String
        Get
            Return _deliveryNomeTabela
        End Get
        Set(ByVal value As String)
            _deliveryNomeTabela = value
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

    Public Property MediaTempo() As String
        Get
            Return _mediaTempo
        End Get
        Set(ByVal value As String)
            _mediaTempo = value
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

    Public Property latitude() As String
        Get
            Return _latitude
        End Get
        Set(ByVal value As String)
            _latitude = value
        End Set
    End Property

    Public Property DataAniversario() As String
        Get
            Return _dataAniversario
        End Get
        Set(ByVal value As String)
            _dataAniversario = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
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

    Public Property Cpf() As String
        Get
            Return _cpf
        End Get
        Set(ByVal value As String)
            _cpf = value
        End Set
    End Property

    Public Property Ddd() As String
        Get
            Return _ddd
        End Get
        Set(ByVal value As String)
            _ddd = value
        End Set
    End Property

    Public Property NumeroEndereco() As String
        Get
            Return _numeroEndereco
        End Get
        Set(ByVal value As String)
            _numeroEndereco = value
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

    Public Property Endereco() As String
        Get
            Return _endereco
        End Get
        Set(ByVal value As String)
            _endereco = value
        End Set
    End Property

    Public Property Telefone() As String
        Get
            Return _telefone
        End Get
        Set(ByVal value As String)
            _telefone = value
        End Set
    End Property

    Public Property SobreNomeCliente() As String
        Get
            Return _sobreNomeCliente
        End Get
        Set(ByVal value As String)
            _sobreNomeCliente = value
        End Set
    End Property

    Public Property NomeCliente() As String
        Get
            Return _nomeCliente
        End Get
        Set(ByVal value As String)
            _nomeCliente = value
        End Set
    End Property

    Public Property CodigoCliente() As String
        Get
            Return _codigoCliente
        End Get
        Set(ByVal value As String)
            _codigoCliente = value
        End Set
    End Property

    Public Property IdlojaCadastro() As String
        Get
            Return _idlojaCadastro
        End Get
        Set(ByVal value As String)
            _idlojaCadastro = value
        End Set
    End Property

    Public Property TaxaEntrega() As Double
        Get
            Return _taxaEntrega
        End Get
        Set(ByVal value As Double)
            _taxaEntrega = value
        End Set
    End Property

    Public Property ObsCliente() As String
        Get
            Return _obsCliente
        End Get
        Set(ByVal value As String)
            _obsCliente = value
        End Set
    End Property

    Public Property Complemento() As String
        Get
            Return _complemento
        End Get
        Set(ByVal value As String)
            _complemento = value
        End Set
    End Property

    Public Property Sexo() As String
        Get
            Return _sexo
        End Get
        Set(ByVal value As String)
            _sexo = value
        End Set
    End Property

    ''' <summary>
    ''' Used on every text value placed between quotes in the SQL below. Nothing becomes an empty
    ''' string. Backslashes are doubled, then single quotes are doubled, so O'Neil becomes O''Neil
    ''' and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function


    ''' <summary>
    ''' Returns True only after inserting a contact row. A phone already present for the store under
    ''' CLIENTES always ends in an exception instead.
    ''' </summary>
    Public Function GravaContato() As Boolean


        Try


            Dim dtconsulta As New DataTable
            ' Filters by Idloja, not _idlojaCadastro, and matches on both ddd and telefone, so a
            ' phone with a different DDD counts as new.
            dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_contatos_gerais where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and descricao_setor='CLIENTES' and ddd='" & EscapaSql(_ddd) & "' and telefone='" & EscapaSql(_telefone) & "'", 1, 30, True)

            ' Both branches below throw. A successful load only makes the message richer by naming
            ' the customer and code the phone already belongs to.
            If dtconsulta.Rows.Count > 0 Then

                _idlojaCadastro = Idloja
                ' codigo_setor of a CLIENTES contact holds the gw_clientes id, which
                ' CarregaVariaveisCliente then loads.
                _codigoCliente = dtconsulta.Rows(0)("codigo_setor")

                If CarregaVariaveisCliente() = True Then
                    Throw New Exception("Telefone já esta cadastrado no cliente: " & _nomeCliente & " " & _sobreNomeCliente & vbNewLine & "Código: " & _codigoCliente)
                Else
                    Throw New Exception("Telefone já esta cadastrado!")
                End If

            Else

                ' The names are swapped, but telefoneTemp holds the DDD and is written to the ddd
                ' column, so the values still land in matching columns. They are captured first
                ' because CarregaVariaveisCliente overwrites _telefone from the database row.
                Dim telefoneTemp = _ddd
                Dim DDDTemp = _telefone

                ' Loads by _codigoCliente, so that field must already hold the customer's id.
                ' GravaDadosCliente only returns the new id and does not store it there.
                If CarregaVariaveisCliente() = True Then

                    mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_contatos_gerais (numero_caixa,datahora,codigo_operador,nome_operador,idloja,codigo_setor,descricao_setor,tipo_contato,ddd,telefone,nome_contato) values ('" & EscapaSql(NumeroCaixa) & "','" & mdlfuncoesgerais.ObterDataHoraPadraoMysql & "','" & EscapaSql(mdlfuncoesgerais.CodigoUsuarioAbertura) & "','" & EscapaSql(mdlfuncoesgerais.NomeUsuarioAbertura) & "','" & EscapaSql(Idloja) & "','" & EscapaSql(_codigoCliente) & "','" & "CLIENTES" & "','" & "DELIVERY" & "','" & EscapaSql(telefoneTemp) & "','" & EscapaSql(DDDTemp) & "','" & EscapaSql(_nomeCliente & " " & _sobreNomeCliente) & "')", 1, 30, True)

                Else
                    Throw New Exception("Não foi possível selecionar os dados do cliente!")
                End If


            End If

            Return True

        Catch ex As Exception
            ' Wrapping keeps only the message, so callers get a plain Exception without the
            ' original type or stack trace.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Creates the customer when needed, then saves every field, returning the id as text. For
    ''' example, a Double id of 57 comes back as "57".
    ''' </summary>
    Public Function GravaDadosCliente() As String
        Try

            Dim idCliente As Double = 0
            Dim dtconsulta As New DataTable


            ' Nothing, "" or any non-numeric code takes the create path. A numeric code such as
            ' "123" skips the insert and updates row 123.
            If IsNumeric(_codigoCliente) = False Then


                ' The insert stores only the store, time, operator, register and phone. Every
                ' other column is filled by the update below.
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_clientes (idloja,data_cadastro,codigo_operador,numero_caixa,dddfixo,telefone) values ('" & EscapaSql(_idlojaCadastro) & "','" & mdlfuncoesgerais.ObterDataHoraPadraoMysql & "','" & EscapaSql(mdlfuncoesgerais.CodigoUsuarioAbertura) & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(_ddd) & "','" & EscapaSql(_telefone) & "')", 1, 30, True)

                ' Takes the highest id for this store and cash register number as the row just
                ' inserted.
                dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select id from gw_clientes where idloja='" & EscapaSql(_idlojaCadastro) & "' and numero_caixa='" & EscapaSql(NumeroCaixa) & "' order by id desc limit 0,1", 1, 30, True)

                If dtconsulta.Rows.Count > 0 Then

                    idCliente = dtconsulta.Rows(0)("id")

                Else
                    ' Reached when the insert left no row that matches the store and register
                    ' filter.
                    Throw New Exception("Erro ao obter o id do cliente!")
                End If

            Else

                idCliente = _codigoCliente

            End If



            ' Overwrites every listed column, including an empty referencia. It writes
            ' _dataAniversario to both birthday columns. estado and uf come from EstadoEmpresa and
            ' UfEmpresa, not from this object.
            mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set titulo='" & EscapaSql(_sexo) & "',nome='" & EscapaSql(_nomeCliente) & "',sobrenome='" & EscapaSql(_sobreNomeCliente) & "',cep='" & EscapaSql(_cep) & "',endereco='" & EscapaSql(_endereco) & "',numero='" & EscapaSql(_numeroEndereco) & "',complemento='" & EscapaSql(_complemento) & "',referencia='" & "" & "',bairro='" & EscapaSql(_bairro) & "',cidade='" & EscapaSql(_cidade) & "',estado='" & EscapaSql(EstadoEmpresa) & "',uf='" & EscapaSql(UfEmpresa) & "',email='" & EscapaSql(_email) & "',observacao='" & EscapaSql(_obsCliente) & "',data_aniversario='" & EscapaSql(_dataAniversario) & "',data_alteracao='" & mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',codigo_operador='" & EscapaSql(mdlfuncoesgerais.CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(mdlfuncoesgerais.NomeUsuarioAbertura) & "',lat='" & EscapaSql(_latitude) & "',lng='" & EscapaSql(_longitude) & "',data_aniversarionew='" & EscapaSql(_dataAniversario) & "',distancia_texto='" & EscapaSql(_distanciaTexto) & "',distancia_tempo='" & EscapaSql(_mediaTempo) & "',cpf='" & EscapaSql(_cpf) & "',valortaxa='" & mdlfuncoesgerais.FormataMoedaMysql(_taxaEntrega) & "',delivery_tabela='" & EscapaSql(_deliveryNomeTabela) & "',delivery_numero='" & _deliveryNumeroTabela & "' where id='" & idCliente & "'", 1, 30, True)

            Return idCliente

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up gw_clientes first, skipping rows flagged excluido or desativado. If nothing
    ''' matches, it falls back to the CLIENTES contacts in gw_contatos_gerais. On a match, it sets
    ''' _codigoCliente and returns True.
    ''' </summary>
    Public Function ConsultaClienteTelefone() As Boolean
        Try

            Dim dtconsulta As New DataTable

            ' In VB a Nothing string equals "", so an unset DDD also searches by phone number
            ' alone, and any stored DDD can match.
            If _ddd <> "" Then

                dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select id from gw_clientes where excluido=0 and desativado=0 and telefone='" & EscapaSql(_telefone) & "' and dddfixo='" & EscapaSql(_ddd) & "' and idloja='" & EscapaSql(_idlojaCadastro) & "'", 1, 30, True)

            Else

                dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select id from gw_clientes where excluido=0 and desativado=0 and telefone='" & EscapaSql(_telefone) & "' and idloja='" & EscapaSql(_idlojaCadastro) & "'", 1, 30, True)

            End If

            If dtconsulta.Rows.Count > 0 Then

                ' If several rows match, the first row returned supplies the id.
                _codigoCliente = dtconsulta.Rows(0)("id")
                Return True

            Else

                ' A phone saved through GravaContato is found here even when gw_clientes holds it
                ' under another number. The contact filter does not check desativado.
                If _ddd <> "" Then

                    dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select codigo_setor from  gw_contatos_gerais where excluido=0 and idloja='" & EscapaSql(_idlojaCadastro) & "' and ddd='" & EscapaSql(_ddd) & "' and telefone='" & EscapaSql(_telefone) & "' and descricao_setor='CLIENTES'", 1, 30, True)

                Else

                    dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select codigo_setor from  gw_contatos_gerais where excluido=0 and idloja='" & EscapaSql(_idlojaCadastro) & "' and telefone='" & EscapaSql(_telefone) & "' and descricao_setor='CLIENTES'", 1, 30, True)

                End If

                If dtconsulta.Rows.Count > 0 Then
                    ' Gives the same kind of id as the first query, because codigo_setor holds the
                    ' gw_clientes id.
                    _codigoCliente = dtconsulta.Rows(0)("codigo_setor")
                    Return True
                End If
            End If


            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills only name, surname, phone, address, number, district, city and delivery table fields
    ''' from the row whose id equals _codigoCliente. DDD, CEP, CPF, email and the other fields keep
    ''' their current values. Returns False when no row has that id.
    ''' </summary>
    Public Function CarregaVariaveisCliente() As Boolean

        Try

            Dim dtconsulta As New DataTable
            dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where id='" & EscapaSql(_codigoCliente) & "'", 1, 30, True)

            If dtconsulta.Rows.Count > 0 Then

                ' A NULL in any of these columns fails the conversion to String or Double. The
                ' catch rethrows that failure instead of returning False.
                _nomeCliente = dtconsulta.Rows(0)("nome")
                _sobreNomeCliente = dtconsulta.Rows(0)("sobrenome")
                _telefone = dtconsulta.Rows(0)("telefone")
                _endereco = dtconsulta.Rows(0)("endereco")
                _numeroEndereco = dtconsulta.Rows(0)("numero")
                _bairro = dtconsulta.Rows(0)("bairro")
                _cidade = dtconsulta.Rows(0)("cidade")
                _deliveryNomeTabela = dtconsulta.Rows(0)("delivery_tabela")
                _deliveryNumeroTabela = dtconsulta.Rows(0)("delivery_numero")

                dtconsulta = Nothing

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


End Class
