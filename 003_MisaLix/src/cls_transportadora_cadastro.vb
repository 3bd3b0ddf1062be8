' Keeps one carrier record in memory and moves it to and from the gw_transportadora MySQL table by
' building SQL strings and handing them to RealizaConecaoMysqlDataTable. Saving first inserts a
' stub row when no id is set, recovers that row's id by reading back the newest matching row, and
' then updates every column. Deleting only sets excluido=1, so every read here filters on
' excluido=0. Callers must set IdCadastro before loading or deleting, and each public method
' rethrows any error as a plain Exception that carries only the original message.
Imports MySql.Data.MySqlClient

Public Class cls_transportadora_cadastro

#Region "Variaveis da classe"

    ''' <summary>
    ''' Store id written into new rows. It is concatenated unquoted-as-number text into the insert
    ''' and the read-back filter, and CarregaVariaveis never reloads it.
    ''' </summary>
    Private _idLojaCadastro As Double
    ''' <summary>
    ''' Record id. Zero or negative means no row exists yet: GravarTransportadora inserts in that
    ''' case and fills this field, while ExcluiTransportadora and CarregaVariaveis refuse to run.
    ''' </summary>
    Private _idCadastro As Double
    Private _fantasia As String
    Private _razao As String
    Private _cnpj As String
    Private _ie As String
    Private _cep As String
    Private _endereco As String
    Private _numero As String
    Private _complemento As String
    Private _bairro As String
    Private _cidade As String
    Private _estado As String
    Private _telefone As String
    Private _celular As String
    Private _email As String
    Private _site As String
    Private _contato As String
    Private _anotacao As String
    ''' <summary>
    ''' Concatenated straight into the update as True or False rather than through TextoSql, which
    ''' MySQL reads as 1 or 0.
    ''' </summary>
    Private _isento As Boolean
    Private _tipo As String

#End Region

#Region "Propriedades da classe"

    Public Property Tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property

    Public Property Isento() As Boolean
        Get
            Return _isento
        End Get
        Set(ByVal value As Boolean)
            _isento = value
        End Set
    End Property

    Public Property Anotacao() As String
        Get
            Return _anotacao
        End Get
        Set(ByVal value As String)
            _anotacao = value
        End Set
    End Property

    Public Property Contato() As String
        Get
            Return _contato
        End Get
        Set(ByVal value As String)
            _contato = value
        End Set
    End Property

    Public Property Site() As String
        Get
            Return _site
        End Get
        Set(ByVal value As String)
            _site = value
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

    Public Property Celular() As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value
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

    Public Property Complemento() As String
        Get
            Return _complemento
        End Get
        Set(ByVal value As String)
            _complemento = value
        End Set
    End Property

    Public Property Numero() As String
        Get
            Return _numero
        End Get
        Set(ByVal value As String)
            _numero = value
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

    Public Property Cep() As String
        Get
            Return _cep
        End Get
        Set(ByVal value As String)
            _cep = value
        End Set
    End Property

    Public Property Ie() As String
        Get
            Return _ie
        End Get
        Set(ByVal value As String)
            _ie = value
        End Set
    End Property

    Public Property Cnpj() As String
        Get
            Return _cnpj
        End Get
        Set(ByVal value As String)
            _cnpj = value
        End Set
    End Property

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

    Public Property IdCadastro() As Double
        Get
            Return _idCadastro
        End Get
        Set(ByVal value As Double)
            _idCadastro = value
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

#End Region

#Region "Metodos da classe"

    ''' <summary>
    ''' Every text value passes through here before concatenation. Nothing becomes an empty string,
    ''' so the SQL gets '' instead of failing, and quotes are escaped by MySqlHelper.EscapeString so
    ''' a value like O'Neil stays inside its literal.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravarTransportadora()
        Try

            Dim dados As New DataTable

            ' A new record is built in two steps: a minimal insert carrying only store, operator,
            ' timestamp and till, then the shared update below that fills the remaining columns.
            If _idCadastro <= 0 Then

                RealizaConecaoMysqlDataTable("insert into gw_transportadora (idloja,codigo_operador,nome_operador,datahora,numero_caixa) values ('" & _idLojaCadastro & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & NumeroCaixa & "')")
                ' The new id is found by filtering on the same store, operator and till and taking
                ' the highest id. For example, if ids 40 and 41 both match, 41 is taken as the row
                ' just inserted.
                dados = RealizaConecaoMysqlDataTable("select id from gw_transportadora where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & CodigoUsuarioAbertura & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")
                If dados.Rows.Count > 0 Then
                    _idCadastro = dados.Rows(0)("id")
                Else
                    ' Raised when the read-back finds no row. The shared update then never runs,
                    ' and _idCadastro stays at zero or below.
                    Throw New Exception("Cadastro não foi encontrado!")
                End If

            End If

            ' This update runs for both new and existing records. It rewrites every column, stamps
            ' the current operator, till and time, stores _razao in both razao and razao_social,
            ' and copies the company-wide NomeFantasia and RazaoSocial into each carrier row.
            RealizaConecaoMysqlDataTable("update gw_transportadora set fantasia='" & TextoSql(_fantasia) & "',razao='" & TextoSql(_razao) & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',cnpj='" & TextoSql(_cnpj) & "',razao_social='" & TextoSql(_razao) & "',ie='" & TextoSql(_ie) & "',cep='" & TextoSql(_cep) & "',endereco='" & TextoSql(_endereco) & "',numero='" & TextoSql(_numero) & "',complemento='" & TextoSql(_complemento) & "',bairro='" & TextoSql(_bairro) & "',cidade='" & TextoSql(_cidade) & "',estado='" & TextoSql(_estado) & "',fantasia_empresa='" & TextoSql(NomeFantasia) & "',razao_empresa='" & TextoSql(RazaoSocial) & "',telefone='" & TextoSql(_telefone) & "',celular='" & TextoSql(_celular) & "',email='" & TextoSql(_email) & "',site='" & TextoSql(_site) & "',contato='" & TextoSql(_contato) & "',anotacao='" & TextoSql(_anotacao) & "',numero_caixa='" & NumeroCaixa & "',isento=" & _isento & ",tipo='" & TextoSql(_tipo) & "' where id='" & _idCadastro & "'")

        Catch ex As Exception
            ' Wrapping the error keeps only the message text, so callers cannot tell a database
            ' failure from the not-found case by exception type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete. The row stays in the table with excluido=1 and the operator and time of the
    ''' deletion, and every query in this class then skips it.
    ''' </summary>
    Public Sub ExcluiTransportadora()
        Try
            If _idCadastro <= 0 Then Throw New Exception("Necessário selecionar a transportadora!")
            RealizaConecaoMysqlDataTable("update gw_transportadora set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' where id='" & _idCadastro & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Public Function CarregaListagem() As DataTable
        Try
            ' Returns all live carriers ordered by trade name. The result is passed on to the
            ' caller without being copied into this object's fields.
            Return RealizaConecaoMysqlDataTable("select * from gw_transportadora where excluido=0 order by fantasia asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the row for _idCadastro into the fields and returns True. It returns False when that
    ''' id is missing or already deleted, leaving the fields unchanged. It throws when no id is set.
    ''' </summary>
    Public Function CarregaVariaveis() As Boolean
        Try
            If _idCadastro <= 0 Then Throw New Exception("Necessário selecionar a transportadora!")
            Dim dados As New DataTable

            dados = RealizaConecaoMysqlDataTable("select * from gw_transportadora where excluido=0 and id='" & _idCadastro & "'")

            If dados.Rows.Count > 0 Then
                ' Each column is assigned by implicit conversion from the row's object value, so
                ' the column types must convert to the field types.
                _fantasia = dados.Rows(0)("fantasia")
                _razao = dados.Rows(0)("razao")
                _cnpj = dados.Rows(0)("cnpj")
                _ie = dados.Rows(0)("ie")
                _cep = dados.Rows(0)("cep")
                _endereco = dados.Rows(0)("endereco")
                _numero = dados.Rows(0)("numero")
                _complemento = dados.Rows(0)("complemento")
                _bairro = dados.Rows(0)("bairro")
                _cidade = dados.Rows(0)("cidade")
                _estado = dados.Rows(0)("estado")
                _telefone = dados.Rows(0)("telefone")
                _celular = dados.Rows(0)("celular")
                _email = dados.Rows(0)("email")
                _site = dados.Rows(0)("site")
                _contato = dados.Rows(0)("contato")
                _anotacao = dados.Rows(0)("anotacao")
                ' isento is converted to Boolean here, so a stored 1 reads back as True and
                ' matches the form written by GravarTransportadora.
                _isento = dados.Rows(0)("isento")
                _tipo = dados.Rows(0)("tipo")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one filtered query from the chosen search field. Name searches match substrings, so a
    ''' criterion of abc finds xabcx. A CNPJ search must equal the stored text exactly, including
    ''' any punctuation.
    ''' </summary>
    Public Function ConsultaTransportadora(ByVal criterioProcura As String, ByVal setorProcura As SetorProcuraTransportadora) As DataTable
        Try
            Dim clausula As String = ""

            Select Case setorProcura
                Case SetorProcuraTransportadora.RAZAO
                    clausula = "select * from gw_transportadora where excluido=0 and razao like '%" & TextoSql(criterioProcura) & "%'"
                Case SetorProcuraTransportadora.FANTASIA
                    clausula = "select * from gw_transportadora where excluido=0 and fantasia like '%" & TextoSql(criterioProcura) & "%'"
                Case SetorProcuraTransportadora.CNPJ
                    ' Unlike the name searches, no wildcards are added here, so a partial CNPJ
                    ' returns no rows.
                    clausula = "select * from gw_transportadora where excluido=0 and cnpj='" & TextoSql(criterioProcura) & "'"
            End Select

            ' Returns whatever rows the query yields, and an empty table when nothing matches.
            Return RealizaConecaoMysqlDataTable(clausula)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
