''' <summary>
''' Holds one contact record (store, sector, phone, email and mail-server settings) and moves it to
''' and from the gw_contatos_gerais MySQL table by building SQL text. The parameterised constructors
''' fill every field and call Gravar at once, so constructing with them writes to the database.
''' Gravar and the loaders build their row filters from the store id, the sector code and the sector
''' name from ObterNomeEnumSetoresCadastro, so those three must be set before any of them is called.
''' Deletion is a soft flag (excluido 1/0), and every load skips flagged rows. Each string value
''' passes through EscaparSql before it is placed inside single quotes.
''' </summary>
Public Class cls_cadastro_contato

    Private _IdLojaCadastro As String
    Property IdLojaCadastro() As String
        Get
            Return _IdLojaCadastro
        End Get
        Set(ByVal Value As String)
            _IdLojaCadastro = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Double although the property is String. Reads and writes go through Visual Basic's
    ''' implicit conversion, so assigning text that is not numeric throws. Gravar then compares the
    ''' number with zero to choose between UPDATE and INSERT.
    ''' </summary>
    Private _IdContato As Double
    Property IdContato() As String
        Get
            Return _IdContato
        End Get
        Set(ByVal Value As String)
            _IdContato = Value
        End Set
    End Property

    Private _idSetorCadastro As String
    ''' <summary>
    ''' Backed by a String field although typed Double. A value set here comes back as its numeric
    ''' text, and the getter converts that text back to Double, so a non-numeric value placed in the
    ''' field through a constructor fails on read.
    ''' </summary>
    Property IdSetorCadastro() As Double
        Get
            Return _idSetorCadastro
        End Get
        Set(ByVal Value As Double)
            _idSetorCadastro = Value
        End Set
    End Property

    ''' <summary>
    ''' The enum value is never stored directly. It is turned into text by
    ''' ObterNomeEnumSetoresCadastro and used as descricao_setor in every query.
    ''' </summary>
    Private _Setor As SetorCadastroContatos
    Property Setor() As SetorCadastroContatos
        Get
            Return _Setor
        End Get
        Set(ByVal Value As SetorCadastroContatos)
            _Setor = Value
        End Set
    End Property


    Private _TipoContato As String
    Property TipoContato() As String
        Get
            Return _TipoContato
        End Get
        Set(ByVal Value As String)
            _TipoContato = Value
        End Set
    End Property

    Private _Conexao As String
    Property Conexao() As String
        Get
            Return _Conexao
        End Get
        Set(ByVal Value As String)
            _Conexao = Value
        End Set
    End Property

    Private _DDD As String
    Property DDD() As String
        Get
            Return _DDD
        End Get
        Set(ByVal Value As String)
            _DDD = Value
        End Set
    End Property

    Private _Telefone As String
    Property Telefone() As String
        Get
            Return _Telefone
        End Get
        Set(ByVal Value As String)
            _Telefone = Value
        End Set
    End Property

    Private _Email As String
    Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal Value As String)
            _Email = Value
        End Set
    End Property

    Private _RedeSocial As String
    Property RedeSocial() As String
        Get
            Return _RedeSocial
        End Get
        Set(ByVal Value As String)
            _RedeSocial = Value
        End Set
    End Property

    Private _Nome_Contato As String
    Property Nome_Contato() As String
        Get
            Return _Nome_Contato
        End Get
        Set(ByVal Value As String)
            _Nome_Contato = Value
        End Set
    End Property

    Private _Setor_Empresa As String
    Property Setor_Empresa() As String
        Get
            Return _Setor_Empresa
        End Get
        Set(ByVal Value As String)
            _Setor_Empresa = Value
        End Set
    End Property

    Private _ramal As String
    Property ramal() As String
        Get
            Return _ramal
        End Get
        Set(ByVal Value As String)
            _ramal = Value
        End Set
    End Property

    ''' <summary>
    ''' Mail-server settings default to empty and are only filled by the fifteen-argument
    ''' constructor or the properties. Gravar writes them on every save.
    ''' </summary>
    Private _EmailSmtp As String = ""
    Property EmailSmtp() As String
        Get
            Return _EmailSmtp
        End Get
        Set(ByVal Value As String)
            _EmailSmtp = Value
        End Set
    End Property

    Private _EmailSenha As String = ""
    Property EmailSenha() As String
        Get
            Return _EmailSenha
        End Get
        Set(ByVal Value As String)
            _EmailSenha = Value
        End Set
    End Property

    Private _Emailporta As String = ""
    Property Emailporta() As String
        Get
            Return _Emailporta
        End Get
        Set(ByVal Value As String)
            _Emailporta = Value
        End Set
    End Property

    Private _EmailRequerAutenticacao As Boolean = False
    ''' <summary>
    ''' Exposed as String over a Boolean field. The setter converts text such as "True", "False" or
    ''' a numeric string to Boolean, and the getter returns "True" or "False". Other text throws on
    ''' assignment.
    ''' </summary>
    Property EmailRequerAutenticacao() As String
        Get
            Return _EmailRequerAutenticacao
        End Get
        Set(ByVal Value As String)
            _EmailRequerAutenticacao = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds an empty instance without touching the database. The caller sets the properties and
    ''' then calls Gravar or a loader.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Fills every field and saves at once through Gravar. Mail settings, connection and company
    ''' sector are forced to empty strings, so an UPDATE through this overload clears any mail
    ''' settings already stored for that id.
    ''' </summary>
    Sub New(ByVal idLojaCadastro As String, ByVal setorCadastro As SetorCadastroContatos, ByVal idSetorCadastro As String, ByVal idContato As String, ByVal nomeContato As String,
            ByVal dddContato As String, ByVal telefoneContato As String, ByVal ramalContato As String, ByVal cargoEmpresa As String, ByVal emailContato As String,
            ByVal redeSocial As String)
        Try

            _IdLojaCadastro = idLojaCadastro
            _Setor = setorCadastro
            _idSetorCadastro = idSetorCadastro
            ' A non-numeric or empty id becomes 0, which makes Gravar insert. For example, "15"
            ' gives 15 and an UPDATE of row 15, while "" gives 0 and a new row.
            _IdContato = IIf(IsNumeric(idContato), idContato, "0")
            _Nome_Contato = nomeContato
            _DDD = dddContato
            _Telefone = telefoneContato
            _ramal = ramalContato
            _TipoContato = cargoEmpresa
            _Email = emailContato
            _RedeSocial = redeSocial
            _EmailSmtp = ""
            _EmailSenha = ""
            _Emailporta = ""
            _EmailRequerAutenticacao = False
            _Conexao = ""
            _Setor_Empresa = ""
            ' Gravar runs inside the constructor, so a failed write surfaces as an
            ' ArgumentException from New and no instance is returned.
            Gravar()
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the shorter constructor, but it also stores the mail server, password, port and
    ''' authentication flag. It has no local Try, so an ArgumentException raised by Gravar reaches
    ''' the caller directly.
    ''' </summary>
    Sub New(ByVal idLojaCadastro As String, ByVal setorCadastro As SetorCadastroContatos, ByVal idSetorCadastro As String, ByVal idContato As String, ByVal nomeContato As String,
            ByVal dddContato As String, ByVal telefoneContato As String, ByVal ramalContato As String, ByVal cargoEmpresa As String, ByVal emailContato As String,
            ByVal redeSocial As String, ByVal senhaEmail As String, ByVal smtpEmail As String, ByVal portaEmail As String, ByVal requerAutenticacao As Boolean)

        _IdLojaCadastro = idLojaCadastro
        _Setor = setorCadastro
        _idSetorCadastro = idSetorCadastro
        _IdContato = IIf(IsNumeric(idContato), idContato, "0")
        _Nome_Contato = nomeContato
        _DDD = dddContato
        _Telefone = telefoneContato
        _ramal = ramalContato
        _TipoContato = cargoEmpresa
        _Email = emailContato
        _RedeSocial = redeSocial
        _EmailSmtp = smtpEmail
        _EmailSenha = senhaEmail
        _Emailporta = portaEmail
        _EmailRequerAutenticacao = requerAutenticacao
        _Conexao = ""
        _Setor_Empresa = ""
        ' After an INSERT, _IdContato stays 0 because Gravar does not read back the new id. A
        ' second Gravar call on the same instance therefore inserts again unless
        ' CarregaCodigoContato is used to find the id.
        Gravar()
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing. Otherwise it escapes the value's text with MySqlHelper.EscapeString.
    ''' The result is only meaningful inside a single-quoted SQL literal, which is how every caller
    ''' uses it.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As Object) As String
        If valor Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor.ToString())
    End Function


    Public Sub Excluir()
        Try
            ' Soft-deletes the single row whose id matches _IdContato and stamps the operator and
            ' the time. With an id of 0 no row matches, and the statement changes nothing.
            RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET excluido = '1',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscaparSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' WHERE id='" & _IdContato & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes every active contact of one sector record (code plus sector name) in the
    ''' current store. It is not limited to _IdContato.
    ''' </summary>
    Public Sub ExcluirContatoCliente()
        Try
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = 1 where codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' and descricao_setor = '" & _
                                         ObterNomeEnumSetoresCadastro(_Setor) & "' and idLoja = '" & EscaparSql(_IdLojaCadastro) & "' and excluido=0")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ExcluirContatoCliente. It restores all deleted contacts for the same store, sector
    ''' code and sector name, including rows removed one at a time by Excluir.
    ''' </summary>
    Public Sub VoltaExcluido()
        Try
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = 0 where codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' and descricao_setor = '" & _
                                         ObterNomeEnumSetoresCadastro(_Setor) & "' and idLoja = '" & EscaparSql(_IdLojaCadastro) & "' and excluido=1")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the enum to the exact text kept in descricao_setor. A value with no Case falls through
    ''' and returns Nothing, which becomes an empty string in the SQL text, so such rows only match
    ''' other rows stored with an empty sector name.
    ''' </summary>
    Function ObterNomeEnumSetoresCadastro(ByVal setorCadastro As SetorCadastroContatos) As String
        Try
            Select Case setorCadastro
                Case SetorCadastroContatos.BANCOS : Return "BANCOS"
                Case SetorCadastroContatos.CLIENTES : Return "CLIENTES"
                Case SetorCadastroContatos.FORNECEDORES : Return "FORNECEDORES"
                Case SetorCadastroContatos.OPERADORES : Return "OPERADORES"
                Case SetorCadastroContatos.REVENDA : Return "REVENDA"
            End Select
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the current field values. It returns True on success and never returns False, because
    ''' every failure is rethrown as ArgumentException carrying the original message.
    ''' </summary>
    Public Function Gravar() As Boolean
        Try
            Dim dtbConsultaExistencia As New DataTable

            ' A positive id means an existing row. The UPDATE also resets excluido to 0, so saving
            ' a soft-deleted contact brings it back.
            If _IdContato > 0 Then
                ' Overwrites every column of the row from the fields, including the operator and
                ' the current time. The email has apostrophes removed before escaping, and the
                ' Boolean flag is written as 0 or 1.
                RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET excluido =0, datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                                                            "codigo_operador = " & CodigoUsuarioAbertura & ", " & _
                                                                            "nome_operador = '" & EscaparSql(NomeUsuarioAbertura) & "', " & _
                                                                            "idloja = '" & EscaparSql(_IdLojaCadastro) & "', " & _
                                                                            "codigo_setor = '" & EscaparSql(_idSetorCadastro) & "', " & _
                                                                            "descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "', " & _
                                                                            "tipo_contato = '" & EscaparSql(_TipoContato) & "', " & _
                                                                            "conexao = '" & EscaparSql(_Conexao) & "', " & _
                                                                            "ddd = '" & EscaparSql(_DDD) & "', " & _
                                                                            "telefone =  '" & EscaparSql(_Telefone) & "', " & _
                                                                            "email = '" & EscaparSql(Replace(_Email, "'", "")) & "', " & _
                                                                            "rede_social = '" & EscaparSql(_RedeSocial) & "', " & _
                                                                            "nome_contato = '" & EscaparSql(_Nome_Contato) & "', " & _
                                                                            "setor_empresa = '" & EscaparSql(_Setor_Empresa) & "', " & _
                                                                            "ramal = '" & EscaparSql(_ramal) & "', " & _
                                                                            "email_smtp = '" & EscaparSql(_EmailSmtp) & "', " & _
                                                                            "email_senha = '" & EscaparSql(_EmailSenha) & "', " & _
                                                                            "email_porta = '" & EscaparSql(_Emailporta) & "', " & _
                                                                            "email_requer_autenticacao = '" & IIf(_EmailRequerAutenticacao = False, 0, 1) & "' " & _
                                                                            "WHERE id = '" & _IdContato & "'")
            Else
                ' New rows take the default excluido value from the table. The column list and the
                ' values list are in the same order, nineteen each, so adding a column means
                ' editing both lists in step.
                RealizaConecaoMysqlDataTable("Insert into gw_contatos_gerais (datahora, codigo_operador, nome_operador, idloja, codigo_setor, descricao_setor, tipo_contato, conexao, ddd, telefone, email, rede_social, nome_contato, setor_empresa, ramal, email_smtp, email_senha, email_porta, email_requer_autenticacao)" & _
                           "values('" & ObterDataHoraPadraoMysql() & "', " & CodigoUsuarioAbertura & ", '" & EscaparSql(NomeUsuarioAbertura) & "', '" & EscaparSql(_IdLojaCadastro) & "', '" & EscaparSql(_idSetorCadastro) & "','" & ObterNomeEnumSetoresCadastro(_Setor) & "', '" & _
                           EscaparSql(_TipoContato) & "', '" & EscaparSql(_Conexao) & "', '" & EscaparSql(_DDD) & "' , '" & EscaparSql(_Telefone) & "', '" & EscaparSql(Replace(_Email, "'", "")) & "', '" & _
                           EscaparSql(_RedeSocial) & "', '" & EscaparSql(_Nome_Contato) & "', '" & EscaparSql(_Setor_Empresa) & "', '" & EscaparSql(_ramal) & "', '" & EscaparSql(_EmailSmtp) & "', '" & EscaparSql(_EmailSenha) & "', '" & _
                           EscaparSql(_Emailporta) & "', '" & IIf(_EmailRequerAutenticacao = False, 0, 1) & "')")
            End If
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns an eight-column grid table of the active contacts. Conexao and setor_empresa are
    ''' selected but not copied into the result.
    ''' </summary>
    Public Function CarregaInformacoesContato(Optional Fornecedor As Boolean = False) As DataTable
        Try
            Dim dtbConsulta As New DataTable
            Dim dtbContato As New DataTable

            dtbContato.Columns.Add("id", GetType(Double))
            dtbContato.Columns.Add("Nome", GetType(String))
            dtbContato.Columns.Add("Cargo Empresa", GetType(String))
            dtbContato.Columns.Add("Ddd", GetType(String))
            dtbContato.Columns.Add("Telefone", GetType(String))
            dtbContato.Columns.Add("Ramal", GetType(String))
            dtbContato.Columns.Add("Email", GetType(String))
            dtbContato.Columns.Add("Rede Social", GetType(String))

            ' With Fornecedor True the store filter is dropped, so contacts of that sector code
            ' and name from every store are returned. Otherwise only the current store's contacts
            ' are returned.
            Select Case Fornecedor
                Case True : dtbConsulta = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, conexao, setor_empresa, ddd, telefone, ramal, email, rede_social, nome_contato FROM gw_contatos_gerais WHERE excluido=0 AND codigo_setor = '" & _
                                                           EscaparSql(_idSetorCadastro) & "' AND descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "'")


                Case Else : dtbConsulta = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, conexao, setor_empresa, ddd, telefone, ramal, email, rede_social, nome_contato FROM gw_contatos_gerais WHERE excluido=0 AND idloja='" & EscaparSql(_IdLojaCadastro) & _
                                                                       "' AND codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' AND descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "'")

            End Select

            ' An empty query result gives the empty eight-column table, not Nothing.
            If dtbConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtbConsulta.Rows.Count - 1

                    ' Values are added by position, so the order here must follow the column
                    ' definitions above, with nome_contato going to "Nome" and tipo_contato to
                    ' "Cargo Empresa".
                    dtbContato.Rows.Add(dtbConsulta.Rows(i)("id"), dtbConsulta.Rows(i)("nome_contato"), dtbConsulta.Rows(i)("tipo_contato"),
                                           dtbConsulta.Rows(i)("ddd"), dtbConsulta.Rows(i)("telefone"), dtbConsulta.Rows(i)("ramal"),
                                           dtbConsulta.Rows(i)("email"), dtbConsulta.Rows(i)("rede_social"))
                Next

            End If
            dtbConsulta = Nothing
            Return dtbContato
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends the current store's active contacts to rows the caller already has.
    ''' </summary>
    Public Function CarregaInformacoesContato(ByVal vDadosContato As DataTable) As DataTable
        Try
            Dim dtbConsulta As New DataTable
            Dim dtbContato As New DataTable

            dtbContato.Columns.Add("id", GetType(Double))
            dtbContato.Columns.Add("Nome", GetType(String))
            dtbContato.Columns.Add("Cargo Empresa", GetType(String))
            dtbContato.Columns.Add("Ddd", GetType(String))
            dtbContato.Columns.Add("Telefone", GetType(String))
            dtbContato.Columns.Add("Ramal", GetType(String))
            dtbContato.Columns.Add("Email", GetType(String))
            dtbContato.Columns.Add("Rede Social", GetType(String))

            ' When the passed table has rows, dtbContato becomes that same table object, so the
            ' rows from the query are added into the caller's table, and its columns must accept
            ' these eight values in this order. When it has no rows, a new table is used and the
            ' caller's table is left unchanged.
            If vDadosContato.Rows.Count > 0 Then
                For x As Integer = 0 To vDadosContato.Rows.Count
                    dtbContato = vDadosContato
                Next
            End If

            ' Always filters by store, like the default branch of the other overload.
            dtbConsulta = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, conexao, setor_empresa, ddd, telefone, ramal, email, rede_social, nome_contato FROM gw_contatos_gerais WHERE excluido=0 AND idloja='" & EscaparSql(_IdLojaCadastro) & _
                                                                       "' AND codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' AND descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "'")

            If dtbConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtbConsulta.Rows.Count - 1

                    dtbContato.Rows.Add(dtbConsulta.Rows(i)("id"), dtbConsulta.Rows(i)("nome_contato"), dtbConsulta.Rows(i)("tipo_contato"),
                                           dtbConsulta.Rows(i)("ddd"), dtbConsulta.Rows(i)("telefone"), dtbConsulta.Rows(i)("ramal"),
                                           dtbConsulta.Rows(i)("email"), dtbConsulta.Rows(i)("rede_social"))
                Next

            End If
            dtbConsulta = Nothing
            Return dtbContato
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Extends the contact grid with four mail-server columns, twelve columns in all.
    ''' </summary>
    Public Function CarregaInformacoesContatoCompleto() As DataTable
        Try

            Dim dtbConsulta As New DataTable
            Dim dtbContato As New DataTable

            dtbContato.Columns.Add("id", GetType(Double))
            dtbContato.Columns.Add("Nome", GetType(String))
            dtbContato.Columns.Add("Cargo Empresa", GetType(String))
            dtbContato.Columns.Add("Ddd", GetType(String))
            dtbContato.Columns.Add("Telefone", GetType(String))
            dtbContato.Columns.Add("Ramal", GetType(String))
            dtbContato.Columns.Add("Email", GetType(String))
            dtbContato.Columns.Add("Rede Social", GetType(String))
            dtbContato.Columns.Add("smtp", GetType(String))
            dtbContato.Columns.Add("senha", GetType(String))
            dtbContato.Columns.Add("requer autenticacao", GetType(String))
            dtbContato.Columns.Add("email porta", GetType(String))

            ' The mail columns are read so a sector record's sending account can be shown or
            ' edited together with its contacts.
            dtbConsulta = RealizaConecaoMysqlDataTable("SELECT id, tipo_contato, conexao, setor_empresa, ddd, telefone, ramal, email, rede_social, nome_contato, email_smtp, email_senha, email_porta, email_requer_autenticacao FROM gw_contatos_gerais WHERE excluido=0 AND idloja='" & EscaparSql(_IdLojaCadastro) & _
                                                               "' AND codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' AND descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "'")

            If dtbConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtbConsulta.Rows.Count - 1

                    ' The authentication flag is placed before the port here, which matches the
                    ' column definitions, where "requer autenticacao" comes before "email porta".
                    dtbContato.Rows.Add(dtbConsulta.Rows(i)("id"), dtbConsulta.Rows(i)("nome_contato"), dtbConsulta.Rows(i)("tipo_contato"),
                                           dtbConsulta.Rows(i)("ddd"), dtbConsulta.Rows(i)("telefone"), dtbConsulta.Rows(i)("ramal"),
                                           dtbConsulta.Rows(i)("email"), dtbConsulta.Rows(i)("rede_social"),
                                            dtbConsulta.Rows(i)("email_smtp"),
                                            dtbConsulta.Rows(i)("email_senha"),
                                            dtbConsulta.Rows(i)("email_requer_autenticacao"),
                                            dtbConsulta.Rows(i)("email_porta"))
                Next

            End If
            dtbConsulta = Nothing
            Return dtbContato
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Looks up a contact's id from its field values, for example after an INSERT that left
    ''' _IdContato at 0.
    ''' </summary>
    Public Function CarregaCodigoContato() As Double
        Try
            Dim dtbConsulta As New DataTable

            ' Matches store, sector name and code, type, name, DDD, phone and extension. Email is
            ' not part of the match, so two contacts differing only by email are treated as the
            ' same contact.
            dtbConsulta = RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & EscaparSql(_IdLojaCadastro) & "' AND " & _
                                                       "descricao_setor = '" & ObterNomeEnumSetoresCadastro(_Setor) & "' AND " & _
                                                       "codigo_setor = '" & EscaparSql(_idSetorCadastro) & "' AND " & _
                                                       "tipo_contato = '" & EscaparSql(_TipoContato) & "' AND nome_contato = '" & EscaparSql(_Nome_Contato) & "' AND ddd = '" & _
                                                       EscaparSql(_DDD) & "' AND telefone = '" & EscaparSql(_Telefone) & "' AND ramal = '" & EscaparSql(_ramal) & "'")

            ' Duplicates return the first row the database yields, and no match returns 0. For
            ' example, after inserting "Ana" at 11/5555 this returns that row's id, which can then
            ' be assigned to IdContato so the next Gravar updates instead of inserting.
            If dtbConsulta.Rows.Count > 0 Then
                CarregaCodigoContato = dtbConsulta.Rows(0)("id")
            Else
                CarregaCodigoContato = 0
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refills the given combo with phone types for the store in the shared Idloja, not this
    ''' instance's _IdLojaCadastro. It returns the same combo object.
    ''' </summary>
    Function CarregaTipoContatoCombo(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As DevExpress.XtraEditors.ComboBoxEdit
        Try
            Dim dtb As New DataTable
            Combo.Properties.Items.Clear()
            ' The leading empty item lets the user choose no type.
            Combo.Properties.Items.Add("")
            dtb = RealizaConecaoMysqlDataTable("select * from gw_tipo_telefone where excluido = 0 and idloja = '" & EscaparSql(Idloja) & "'")
            If dtb.Rows.Count > 0 Then
                For i As Integer = 0 To dtb.Rows.Count - 1
                    Combo.Properties.Items.Add(dtb.Rows(i)("tipo_contato"))
                Next
            End If
            dtb = Nothing
            Return Combo
        Catch ex As Exception
            ' Errors here are logged rather than rethrown. Because no Return runs after the Catch,
            ' the function then returns Nothing while the combo keeps whatever items it received
            ' before the failure.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function


End Class
