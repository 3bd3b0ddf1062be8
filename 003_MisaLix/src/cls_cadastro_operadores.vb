' Keeps one operator record of the gw_usuarios table in private fields, exposed as string
' properties, and moves it between a form and MySQL through RealizaConecaoMysqlDataTable with SQL
' built by string concatenation. IdLojaCadastro and CodigoOperador act as the record key, so set
' both before calling Gravar, Excluir or CarregaInformacoesVeriavel, which all filter on excluido
' = 0, idloja and codigo. Gravar inserts a minimal row when none matches, updates every column
' from the fields, and then passes the contact fields to GravaContatoOperador. The combo loaders,
' the search and the list functions read the table without changing the record fields, while
' contact listing goes through the shared CadastroContato instance.
Imports MySql.Data.MySqlClient

Public Class cls_cadastro_operadores
    ''' <summary>
    ''' Shared contact helper used by CarregaInformacoesListaOperadoresContato, which sets its
    ''' store, setor id and Setor before each load, so values from an earlier call do not carry
    ''' over.
    ''' </summary>
    Dim CadastroContato As New cls_cadastro_contato
    Private _codigoOperador As String
    Private _nomeOperador As String
    Private _sobrenome As String
    Private _plano1Despesa As String
    Private _plano2Despesa As String
    Private _plano3Despesa As String
    Private _plano4Despesa As String
    Private _idLojaCadastro As String
    Private _cpf As String
    Private _Desabilitado As Boolean
    Private _CEPOperador As String
    Private _EnderecoOperador As String
    Private _NumeroOperador As String
    Private _ComplementoOperador As String
    Private _BairroOperador As String
    Private _CidadeOperador As String
    Private _EstadoOperador As String
    Private _PerfilOperador As String
    Private _SetorOperador As String
    Private _ComissaoOrcamento As String
    Private _PontosOperador As String
    Private _Observacao As String
    Private _IdContato As String
    Private _NomeContato As String
    Private _TipoContato As String
    Private _DDContatoOperador As String
    Private _TelefoneOperador As String
    Private _ramalContato As String
    Private _EmailOperador As String
    Private _RedeSocialContato As String
    ''' <summary>
    ''' Smtp, Senha, Porta and RequerAutenticacao are never written to gw_usuarios by Gravar; they
    ''' only travel to the cls_cadastro_contato constructor in GravaContatoOperador.
    ''' </summary>
    Private _Smtp As String
    Private _Senha As String
    Private _Porta As String
    Private _RequerAutenticacao As Boolean
    Private _CPFOperadores As String
    Private _RGOperadores As String
    Private _CNHOperadores As String
    Private _CarteiraProfissionalOperadores As String
    Private _CargoOperador As String
    Private _SalarioProlaboreOperador As String
    ''' <summary>
    ''' Birth, admission and dismissal dates are held as text; Gravar converts them with
    ''' FormataDataMysql, and CarregaInformacoesVeriavel fills them back from the data_nascimento,
    ''' admissao and dispensa columns.
    ''' </summary>
    Private _DataNascimento As String
    Private _Admissao As String
    Private _Demissao As String
    ''' <summary>
    ''' Search option and word, read only by CarregaInformacoesListaOperadores; the option has to be
    ''' one of the texts that CarregaOpcoesProcura adds to the combo, or no filter is applied.
    ''' </summary>
    Private _opcaoPesquisa As String
    Private _palavraPesquisa As String

    Public Property Cpf As String
        Get
            Return _cpf
        End Get
        Set(value As String)
            _cpf = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property Plano4Despesa As String
        Get
            Return _plano4Despesa
        End Get
        Set(value As String)
            _plano4Despesa = value
        End Set
    End Property

    Public Property Plano3Despesa As String
        Get
            Return _plano3Despesa
        End Get
        Set(value As String)
            _plano3Despesa = value
        End Set
    End Property

    Public Property Plano2Despesa As String
        Get
            Return _plano2Despesa
        End Get
        Set(value As String)
            _plano2Despesa = value
        End Set
    End Property

    Public Property Plano1Despesa As String
        Get
            Return _plano1Despesa
        End Get
        Set(value As String)
            _plano1Despesa = value
        End Set
    End Property

    Public Property Sobrenome As String
        Get
            Return _sobrenome
        End Get
        Set(value As String)
            _sobrenome = value
        End Set
    End Property

    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property CodigoOperador As String
        Get
            Return _codigoOperador
        End Get
        Set(value As String)
            _codigoOperador = value
        End Set
    End Property

    ''' <summary>
    ''' VB converts between this String property and the Boolean field: the getter returns "True" or
    ''' "False", and the setter accepts those words or numeric text, while any other text throws
    ''' InvalidCastException. Gravar stores the field as 0 or 1 in the desabilitado column.
    ''' </summary>
    Public Property Desabilitado As String
        Get
            Return _Desabilitado
        End Get
        Set(value As String)
            _Desabilitado = value
        End Set
    End Property

    Public Property CEPOperador As String
        Get
            Return _CEPOperador
        End Get
        Set(value As String)
            _CEPOperador = value
        End Set
    End Property

    Public Property EnderecoOperador As String
        Get
            Return _EnderecoOperador
        End Get
        Set(value As String)
            _EnderecoOperador = value
        End Set
    End Property

    Public Property NumeroOperador As String
        Get
            Return _NumeroOperador
        End Get
        Set(value As String)
            _NumeroOperador = value
        End Set
    End Property

    Public Property ComplementoOperador As String
        Get
            Return _ComplementoOperador
        End Get
        Set(value As String)
            _ComplementoOperador = value
        End Set
    End Property

    Public Property BairroOperador As String
        Get
            Return _BairroOperador
        End Get
        Set(value As String)
            _BairroOperador = value
        End Set
    End Property

    Public Property CidadeOperador As String
        Get
            Return _CidadeOperador
        End Get
        Set(value As String)
            _CidadeOperador = value
        End Set
    End Property

    Public Property EstadoOperador As String
        Get
            Return _EstadoOperador
        End Get
        Set(value As String)
            _EstadoOperador = value
        End Set
    End Property

    ''' <summary>
    ''' The property is named PerfilOperado but reads and writes _PerfilOperador, which Gravar saves
    ''' to the perfil column and the PERFIL search filters on.
    ''' </summary>
    Public Property PerfilOperado As String
        Get
            Return _PerfilOperador
        End Get
        Set(value As String)
            _PerfilOperador = value
        End Set
    End Property

    Public Property SetorOperador As String
        Get
            Return _SetorOperador
        End Get
        Set(value As String)
            _SetorOperador = value
        End Set
    End Property

    Public Property ComissaoOrcamento As String
        Get
            Return _ComissaoOrcamento
        End Get
        Set(value As String)
            _ComissaoOrcamento = value
        End Set
    End Property

    Public Property PontosOperador As String
        Get
            Return _PontosOperador
        End Get
        Set(value As String)
            _PontosOperador = value
        End Set
    End Property

    Public Property Observacao As String
        Get
            Return _Observacao
        End Get
        Set(value As String)
            _Observacao = value
        End Set
    End Property

    Public Property idContato As String
        Get
            Return _IdContato
        End Get
        Set(value As String)
            _IdContato = value
        End Set
    End Property

    Public Property NomeContato As String
        Get
            Return _NomeContato
        End Get
        Set(value As String)
            _NomeContato = value
        End Set
    End Property

    Public Property TipoContato As String
        Get
            Return _TipoContato
        End Get
        Set(value As String)
            _TipoContato = value
        End Set
    End Property

    Public Property DDContatoOperador As String
        Get
            Return _DDContatoOperador
        End Get
        Set(value As String)
            _DDContatoOperador = value
        End Set
    End Property

    Public Property TelefoneOperador As String
        Get
            Return _TelefoneOperador
        End Get
        Set(value As String)
            _TelefoneOperador = value
        End Set
    End Property

    Public Property RamalContato As String
        Get
            Return _ramalContato
        End Get
        Set(value As String)
            _ramalContato = value
        End Set
    End Property

    Public Property EmailOperador As String
        Get
            Return _EmailOperador
        End Get
        Set(value As String)
            _EmailOperador = value
        End Set
    End Property

    Public Property RedeSocialContato As String
        Get
            Return _RedeSocialContato
        End Get
        Set(value As String)
            _RedeSocialContato = value
        End Set
    End Property

    Public Property Smtp As String
        Get
            Return _Smtp
        End Get
        Set(value As String)
            _Smtp = value
        End Set
    End Property

    Public Property Senha As String
        Get
            Return _Senha
        End Get
        Set(value As String)
            _Senha = value
        End Set
    End Property

    Public Property Porta As String
        Get
            Return _Porta
        End Get
        Set(value As String)
            _Porta = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same String-to-Boolean conversion as Desabilitado; the Boolean field is passed
    ''' unchanged to the contact constructor in GravaContatoOperador.
    ''' </summary>
    Public Property RequerAutenticacao As String
        Get
            Return _RequerAutenticacao
        End Get
        Set(value As String)
            _RequerAutenticacao = value
        End Set
    End Property

    Public Property CPFOperadores As String
        Get
            Return _CPFOperadores
        End Get
        Set(value As String)
            _CPFOperadores = value
        End Set
    End Property

    Public Property RGOperadores As String
        Get
            Return _RGOperadores
        End Get
        Set(value As String)
            _RGOperadores = value
        End Set
    End Property

    Public Property CNHOperadores As String
        Get
            Return _CNHOperadores
        End Get
        Set(value As String)
            _CNHOperadores = value
        End Set
    End Property

    Public Property CarteiraProfissionalOperadores As String
        Get
            Return _CarteiraProfissionalOperadores
        End Get
        Set(value As String)
            _CarteiraProfissionalOperadores = value
        End Set
    End Property

    Public Property CargoOperador As String
        Get
            Return _CargoOperador
        End Get
        Set(value As String)
            _CargoOperador = value
        End Set
    End Property

    Public Property SalarioProlaboreOperador As String
        Get
            Return _SalarioProlaboreOperador
        End Get
        Set(value As String)
            _SalarioProlaboreOperador = value
        End Set
    End Property

    Public Property DataNascimento As String
        Get
            Return _DataNascimento
        End Get
        Set(value As String)
            _DataNascimento = value
        End Set
    End Property

    Public Property Admissao As String
        Get
            Return _Admissao
        End Get
        Set(value As String)
            _Admissao = value
        End Set
    End Property

    Public Property Demissao As String
        Get
            Return _Demissao
        End Get
        Set(value As String)
            _Demissao = value
        End Set
    End Property

    Public Property opcaoPesquisa As String
        Get
            Return _opcaoPesquisa
        End Get
        Set(value As String)
            _opcaoPesquisa = value
        End Set
    End Property

    Public Property palavraPesquisa As String
        Get
            Return _palavraPesquisa
        End Get
        Set(value As String)
            _palavraPesquisa = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing, so the built SQL gets '' and does not fail on a missing
    ''' value. Otherwise MySqlHelper.EscapeString escapes quotes and backslashes, which keeps a
    ''' value inside its literal only because each call here places the result between single
    ''' quotes.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Fills the combo with each distinct setor_trabalho of the store's active operators, sorted
    ''' ascending; GROUP BY merges duplicates, so ten operators spread over two sectors give two
    ''' items. Errors are logged through GravaErroGeral with Err.Number and Err.Description and are
    ''' not rethrown, which can leave the combo cleared or only partly filled.
    ''' </summary>
    Public Sub CarregaSetorCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim tabela As New DataTable
            ' Cleared first so that repeated calls replace the items instead of appending a second
            ' copy.
            Combo.Properties.Items.Clear()
            tabela = RealizaConecaoMysqlDataTable("SELECT setor_trabalho FROM gw_usuarios WHERE excluido=0 AND idloja='" & EscapaSql(_idLojaCadastro) & "' GROUP BY setor_trabalho ORDER BY setor_trabalho ASC")

            If tabela.Rows.Count > 0 Then
                For y As Integer = 0 To tabela.Rows.Count - 1
                    Combo.Properties.Items.Add(tabela.Rows(y).Item("setor_trabalho"))
                Next
            End If
            tabela = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Lists the store's commission-group descriptions. A blank item is always added first, at
    ''' index 0, so the combo has a blank choice even when the store has no groups. Descriptions are
    ''' not grouped, so duplicates appear twice. Errors are logged and swallowed, as in
    ''' CarregaSetorCombo.
    ''' </summary>
    Public Sub CarregaComissaoOrcamentoCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim tabela As New DataTable
            Combo.Properties.Items.Clear()
            tabela = RealizaConecaoMysqlDataTable("SELECT descricao from evrafen.gw_orcamento_cadcomissao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "'")
            Combo.Properties.Items.Add("")
            If tabela.Rows.Count > 0 Then
                For y As Integer = 0 To tabela.Rows.Count - 1
                    Combo.Properties.Items.Add(tabela.Rows(y).Item("descricao"))
                Next
            End If
            tabela = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the sector loader, this query has no idloja filter, so the positions come from the
    ''' active operators of every store. Empty funcao values are skipped and GROUP BY merges
    ''' duplicates.
    ''' </summary>
    Public Sub CarregaCargoCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Dim tabela As New DataTable
            Combo.Properties.Items.Clear()
            tabela = RealizaConecaoMysqlDataTable("SELECT funcao FROM gw_usuarios WHERE excluido=0 AND funcao<>'' GROUP BY funcao order BY funcao ASC")
            If tabela.Rows.Count > 0 Then
                For y As Integer = 0 To tabela.Rows.Count - 1
                    Combo.Properties.Items.Add(tabela.Rows(y).Item("funcao"))
                Next
            End If
            tabela = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' The texts added here are the exact Case labels matched in CarregaInformacoesListaOperadores,
    ''' including the space in SOBRE NOME and the cedilla in ENDEREÇO. If one side changes without
    ''' the other, that option matches no Case and the list comes back unfiltered.
    ''' </summary>
    Public Sub CarregaOpcoesProcura(Combo As DevExpress.XtraEditors.ComboBoxEdit)

        Try
            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("NOME")
            Combo.Properties.Items.Add("SOBRE NOME")
            Combo.Properties.Items.Add("CONTATO")
            Combo.Properties.Items.Add("CPF")
            Combo.Properties.Items.Add("RG")
            Combo.Properties.Items.Add("CNH")
            Combo.Properties.Items.Add("ENDEREÇO")
            Combo.Properties.Items.Add("CIDADE")
            Combo.Properties.Items.Add("ESTADO")
            Combo.Properties.Items.Add("BAIRRO")
            Combo.Properties.Items.Add("TELEFONE")
            Combo.Properties.Items.Add("PERFIL")
            Combo.Properties.Items.Add("SETOR")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the contact only when name, type, DDD and phone are all non-empty. In VB a field left
    ''' as Nothing compares equal to "", so it counts as empty and the method returns without doing
    ''' anything.
    ''' </summary>
    Public Sub GravaContatoOperador()
        Try
            If _NomeContato <> "" And _TipoContato <> "" And _DDContatoOperador <> "" And _TelefoneOperador <> "" Then
                ' Name, phone, extension, type, e-mail and social network go through UCase,
                ' RemoveAcentos and Trim before reaching the constructor, while the DDD, password,
                ' SMTP server, port and authentication flag are passed as stored. The object lives
                ' only in this local variable.
                Dim CadastroContatoOperador As New cls_cadastro_contato(_idLojaCadastro, SetorCadastroContatos.Operadores, _codigoOperador, _IdContato, Trim(RemoveAcentos(UCase(_NomeContato))), _DDContatoOperador, Trim(RemoveAcentos(UCase(_TelefoneOperador))), Trim(RemoveAcentos(UCase(_ramalContato))), Trim(RemoveAcentos(UCase(_TipoContato))), Trim(RemoveAcentos(UCase(_EmailOperador))), Trim(RemoveAcentos(UCase(_RedeSocialContato))), _Senha, _Smtp, _Porta, _RequerAutenticacao)
            End If
        Catch ex As Exception
            ' Any failure, including one raised inside the constructor, reaches the caller as an
            ' ArgumentException that carries only the original message.
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Upsert keyed by store and code. With no active row for that pair it first inserts a row
    ''' holding only the code, names, creator code and name, current date and store, and the UPDATE
    ''' then writes every other column. For code 15 with no row both statements run; for an existing
    ''' 15 only the UPDATE runs, so saving twice still leaves one active row.
    ''' </summary>
    Public Function Gravar() As Integer
        Try
            Dim tab As New DataTable
            tab = RealizaConecaoMysqlDataTable("SELECT id, codigo, nome FROM gw_usuarios WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo = '" & EscapaSql(_codigoOperador) & "'")
            If tab.Rows.Count = 0 Then
                ' CodigoUsuarioAbertura is concatenated without quotes, so it must form a numeric
                ' literal. The creator name and code come from CodigoUsuarioAbertura and
                ' NomeUsuarioAbertura, not from this object.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_usuarios (codigo, nome, sobrenome, codigo_operador, nome_operador, data_cadastro, idloja) " & " VALUES ('" & EscapaSql(_codigoOperador) & "', '" & EscapaSql(_nomeOperador) & "', '" & EscapaSql(_sobrenome) & "', " & CodigoUsuarioAbertura & ", '" & EscapaSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaSql(_idLojaCadastro) & "')")
            End If

            ' Salary goes through FormataMoedaMysql and the three dates through FormataDataMysql
            ' instead of EscapaSql, and the disabled flag becomes 0 or 1. data_atualizacao is
            ' reset on every save, and the operator list shows it as Data Atualização.
            RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET codigo = '" & EscapaSql(_codigoOperador) & "', nome = '" & EscapaSql(_nomeOperador) & "', sobrenome = '" & EscapaSql(_sobrenome) & "', cep = '" & EscapaSql(_CEPOperador) & "', endereco = '" & EscapaSql(_EnderecoOperador) & "', numero = '" & EscapaSql(_NumeroOperador) & "', complemento = '" & EscapaSql(_ComplementoOperador) & "', bairro = '" & EscapaSql(_BairroOperador) & "', cidade = '" & EscapaSql(_CidadeOperador) & "', estado = '" & EscapaSql(EstadoOperador) & "', cpf = '" & EscapaSql(_cpf) & "', rg = '" & EscapaSql(_RGOperadores) & "', carteira = '" & EscapaSql(_CarteiraProfissionalOperadores) & "', funcao = '" & EscapaSql(_CargoOperador) & "', salario = '" & FormataMoedaMysql(_SalarioProlaboreOperador) & "', perfil = '" & EscapaSql(_PerfilOperador) & "', data_nascimento = '" & FormataDataMysql(_DataNascimento) & "', admissao = '" & FormataDataMysql(_Admissao) & "', dispensa = '" & FormataDataMysql(_Demissao) & "', desabilitado = '" & IIf(_Desabilitado = False, 0, 1) & "', plano1 = '" & EscapaSql(_plano1Despesa) & "', plano2 = '" & EscapaSql(Plano2Despesa) & "', plano3 = '" & EscapaSql(_plano3Despesa) & "', plano4 = '" & EscapaSql(_plano4Despesa) & "', setor_trabalho = '" & EscapaSql(_SetorOperador) & "', pontos = '" & EscapaSql(_PontosOperador) & "', orcamento_comissao = '" & EscapaSql(_ComissaoOrcamento) & "', observacao = '" & EscapaSql(_Observacao) & "', cnh = '" & EscapaSql(_CNHOperadores) & "', data_atualizacao = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo = '" & EscapaSql(_codigoOperador) & "'")
            ' Runs last, after the row for _codigoOperador has been written; its own non-empty
            ' checks decide whether a contact object is built.
            GravaContatoOperador()
        Catch ex As Exception
            ' A failure in any step reaches the caller as an ArgumentException with only the
            ' message, and statements that already ran stay applied because no transaction wraps
            ' them.
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft delete that sets excluido to 1 on the active row of this store and code. Every
    ''' gw_usuarios query in this class filters excluido = 0, so the operator disappears from all of
    ''' them, and a later Gravar with the same code inserts a new row. With no matching row the
    ''' UPDATE changes nothing and no error is raised.
    ''' </summary>
    Public Function Excluir() As Boolean
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET excluido = '1' WHERE excluido = 0 AND codigo = '" & EscapaSql(_codigoOperador) & "' AND idLoja = '" & EscapaSql(_idLojaCadastro) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the active row for IdLojaCadastro and CodigoOperador into the fields and returns True.
    ''' With no match it returns False and leaves every field as it was. The codigo column is read
    ''' but _codigoOperador is not reassigned.
    ''' </summary>
    Public Function CarregaInformacoesVeriavel() As Boolean
        Try
            Dim tab As New DataTable
            tab = RealizaConecaoMysqlDataTable("SELECT codigo, nome, sobrenome, cep, endereco, numero, complemento, bairro, cidade, estado, cpf, rg, carteira, funcao, salario, perfil, data_nascimento, admissao, dispensa, desabilitado, plano1, plano2, plano3, plano4, setor_trabalho, pontos, orcamento_comissao, observacao, cnh FROM gw_usuarios WHERE excluido = 0 AND idloja='" & EscapaSql(_idLojaCadastro) & "' AND codigo='" & EscapaSql(_codigoOperador) & "'")
            If tab.Rows.Count > 0 Then
                ' Columns are assigned straight to String and Boolean fields, so a NULL column
                ' makes the DBNull conversion throw, and the caller receives a plain Exception
                ' with the same message.
                _nomeOperador = tab.Rows(0).Item("nome")
                _sobrenome = tab.Rows(0).Item("sobrenome")
                _Desabilitado = tab.Rows(0).Item("desabilitado")
                _CEPOperador = tab.Rows(0).Item("cep")
                _EnderecoOperador = tab.Rows(0).Item("endereco")
                _NumeroOperador = tab.Rows(0).Item("numero")
                _ComplementoOperador = tab.Rows(0).Item("complemento")
                _BairroOperador = tab.Rows(0).Item("bairro")
                _CidadeOperador = tab.Rows(0).Item("cidade")
                _EstadoOperador = tab.Rows(0).Item("estado")
                _PerfilOperador = tab.Rows(0).Item("perfil")
                _SetorOperador = tab.Rows(0).Item("setor_trabalho")
                _ComissaoOrcamento = tab.Rows(0).Item("orcamento_comissao")
                _PontosOperador = tab.Rows(0).Item("pontos")
                _Observacao = tab.Rows(0).Item("observacao")
                _plano1Despesa = tab.Rows(0).Item("plano1")
                _plano2Despesa = tab.Rows(0).Item("plano2")
                _plano3Despesa = tab.Rows(0).Item("plano3")
                _plano4Despesa = tab.Rows(0).Item("plano4")
                _cpf = tab.Rows(0).Item("cpf")
                _RGOperadores = tab.Rows(0).Item("rg")
                _CNHOperadores = tab.Rows(0).Item("cnh")
                _CarteiraProfissionalOperadores = tab.Rows(0).Item("carteira")
                _CargoOperador = tab.Rows(0).Item("funcao")
                _SalarioProlaboreOperador = tab.Rows(0).Item("salario")
                ' Each of the three dates is compared with the text #1/1/1890#. A match stores an
                ' empty string; any other value is stored as the column's text.
                _DataNascimento = IIf(tab.Rows(0).Item("data_nascimento") = "#1/1/1890#", "", tab.Rows(0).Item("data_nascimento"))
                _Admissao = IIf(tab.Rows(0).Item("admissao") = "#1/1/1890#", "", tab.Rows(0).Item("admissao"))
                _Demissao = IIf(tab.Rows(0).Item("dispensa") = "#1/1/1890#", "", tab.Rows(0).Item("dispensa"))
                tab = Nothing
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' CampoProcura must be spelled Nome, SobreNome or Cpf, unlike the upper-case labels of
    ''' CarregaOpcoesProcura. Any other value returns the new DataTable with no rows or columns.
    ''' Nome and SobreNome match anywhere in the column, while Cpf must equal the whole value; all
    ''' three results are ordered by nome.
    ''' </summary>
    Public Function ConsultaOperadorCampoEspecifico(CampoProcura As String, CriterioProcura As String) As DataTable
        Try
            Dim tab As New DataTable

            Select Case CampoProcura
                Case "Nome"
                    ' EscapaSql does not escape % or _, so those characters in the criterion still
                    ' act as LIKE wildcards; for example, Nome with ana becomes nome like '%ana%'.
                    tab = RealizaConecaoMysqlDataTable("select * from gw_usuarios where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and nome like'%" & EscapaSql(CriterioProcura) & "%' order by nome asc")
                Case "SobreNome"
                    tab = RealizaConecaoMysqlDataTable("select * from gw_usuarios where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and sobrenome like'%" & EscapaSql(CriterioProcura) & "%' order by nome asc")
                Case "Cpf"
                    tab = RealizaConecaoMysqlDataTable("select * from gw_usuarios where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and cpf='" & EscapaSql(CriterioProcura) & "' order by nome asc")
            End Select

            Return tab
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False at once, without querying, when VindodoContato is True. Otherwise it returns
    ''' True only when an active operator of this store has that code. The Double is concatenated
    ''' unquoted, so 15 becomes codigo = 15.
    ''' </summary>
    Public Function VerificaExisteOperador(VindodoContato As Boolean, CodigoOperador As Double) As Boolean
        Try
            Dim tab As New DataTable
            If Not VindodoContato Then
                tab = RealizaConecaoMysqlDataTable("SELECT codigo, nome FROM gw_usuarios WHERE excluido=0 AND codigo = " & CodigoOperador & " AND idloja ='" & EscapaSql(_idLojaCadastro) & "'")
                If tab.Rows.Count > 0 Then Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a display table with thirteen fixed columns and copies every matching active operator
    ''' into it, ordered by nome. The store filter uses mdllicenca.Idloja rather than
    ''' IdLojaCadastro, so IdLojaCadastro on this object does not affect which store is listed.
    ''' </summary>
    Public Function CarregaInformacoesListaOperadores() As DataTable
        Try
            Dim TabelaBusca As New DataTable
            Dim TabelaRetorno As New DataTable("Operadores")
            Dim whereOP As String = ""

            TabelaRetorno.Columns.Add("Código", GetType(Double))
            TabelaRetorno.Columns.Add("Nome", GetType(String))
            TabelaRetorno.Columns.Add("Sobrenome", GetType(String))
            TabelaRetorno.Columns.Add("Data Atualização", GetType(Date))
            TabelaRetorno.Columns.Add("Operador", GetType(String))
            TabelaRetorno.Columns.Add("Perfil", GetType(String))
            TabelaRetorno.Columns.Add("Endereço", GetType(String))
            TabelaRetorno.Columns.Add("Numero", GetType(String))
            TabelaRetorno.Columns.Add("Complemento", GetType(String))
            TabelaRetorno.Columns.Add("Cep", GetType(String))
            TabelaRetorno.Columns.Add("Bairro", GetType(String))
            TabelaRetorno.Columns.Add("Cidade", GetType(String))
            TabelaRetorno.Columns.Add("Estado", GetType(String))

            ' An empty or Nothing palavraPesquisa, or an opcaoPesquisa that matches no label,
            ' leaves whereOP empty and lists every active operator of the store. For example,
            ' CIDADE with SAO appends and cidade LIKE '%SAO%'.
            If _palavraPesquisa <> "" Then
                Select Case _opcaoPesquisa
                    Case "NOME"
                        whereOP = " and nome LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "SOBRE NOME"
                        whereOP = " and sobrenome LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "CONTATO"
                        ' CONTATO searches contact names instead of operator columns. It keeps
                        ' operators whose codigo appears as codigo_setor on an active contact of
                        ' the store with descricao_setor 'Operadores' and a matching nome_contato.
                        whereOP = " and codigo in (select codigo_setor from gw_contatos_gerais where excluido = 0 and idloja = '" & mdllicenca.Idloja & "' and descricao_setor = 'Operadores' and nome_contato like '%" & EscapaSql(_palavraPesquisa) & "%')"
                    Case "CPF"
                        whereOP = " and cpf LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "RG"
                        whereOP = " and rg LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "CNH"
                        whereOP = " and cnh LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "ENDEREÇO"
                        whereOP = " and endereco LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "CIDADE"
                        whereOP = " and cidade LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "ESTADO"
                        whereOP = " and estado LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "BAIRRO"
                        whereOP = " and bairro LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "TELEFONE"
                        whereOP = " and telefone LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "PERFIL"
                        whereOP = " and perfil LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                    Case "SETOR"
                        whereOP = " and setor_trabalho LIKE '%" & EscapaSql(_palavraPesquisa) & "%'"
                End Select
            End If
            ' whereOP is placed after the store filter and before ORDER BY, so each option can
            ' only narrow the store's list.
            TabelaBusca = RealizaConecaoMysqlDataTable("select codigo, nome, sobrenome, data_atualizacao, nome_operador, perfil, endereco, numero, complemento, cep, bairro, cidade, estado from gw_usuarios where excluido=0 and idloja='" & mdllicenca.Idloja & "'  " & whereOP & " order by nome asc")

            If TabelaBusca.Rows.Count > 0 Then
                For x As Integer = 0 To TabelaBusca.Rows.Count - 1
                    ' Values are added in the column order defined above. data_atualizacao passes
                    ' through CDate and FormatDateTime to text and is then converted back for the
                    ' Date column, so a NULL there throws and the whole call fails with an
                    ' ArgumentException.
                    TabelaRetorno.Rows.Add(TabelaBusca.Rows(x).Item("codigo"),
                                            TabelaBusca.Rows(x).Item("nome"),
                                            TabelaBusca.Rows(x).Item("sobrenome"),
                                            FormatDateTime(CDate(TabelaBusca.Rows(x).Item("data_atualizacao")), DateFormat.GeneralDate),
                                           TabelaBusca.Rows(x).Item("nome_operador"),
                                           TabelaBusca.Rows(x).Item("perfil"),
                                            TabelaBusca.Rows(x).Item("endereco"),
                                            TabelaBusca.Rows(x).Item("numero"),
                                           TabelaBusca.Rows(x).Item("complemento"),
                                            TabelaBusca.Rows(x).Item("cep"),
                                            TabelaBusca.Rows(x).Item("bairro"),
                                            TabelaBusca.Rows(x).Item("cidade"),
                                            TabelaBusca.Rows(x).Item("estado"))
                Next
            End If
            TabelaBusca = Nothing
            Return TabelaRetorno
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Points the shared CadastroContato at this store, the given operator code and the Operadores
    ''' setor, then lets it build the returned table. It uses the rows of vDadosContato when there
    ''' are any, and otherwise the overload taking False. vDadosContato must not be Nothing, because
    ''' its Rows are read before either call.
    ''' </summary>
    Public Function CarregaInformacoesListaOperadoresContato(codigoOperador As Double, vDadosContato As DataTable) As DataTable
        Try
            Dim TabelaBusca As New DataTable
            Dim TabelaRetorno As New DataTable("Contato Operadores")

            TabelaRetorno.Columns.Add("Codigo Setor", GetType(Double))
            TabelaRetorno.Columns.Add("id", GetType(String))
            TabelaRetorno.Columns.Add("Nome", GetType(String))
            TabelaRetorno.Columns.Add("Tipo contato", GetType(String))
            TabelaRetorno.Columns.Add("Conexao", GetType(String))
            TabelaRetorno.Columns.Add("DDD", GetType(String))
            TabelaRetorno.Columns.Add("Telefone", GetType(String))
            TabelaRetorno.Columns.Add("Ramal", GetType(String))
            TabelaRetorno.Columns.Add("E-mail", GetType(String))
            TabelaRetorno.Columns.Add("Rede Social", GetType(String))

            CadastroContato.IdLojaCadastro = Me.IdLojaCadastro
            CadastroContato.IdSetorCadastro = codigoOperador
            CadastroContato.Setor = SetorCadastroContatos.Operadores
            If vDadosContato.Rows.Count > 0 Then
                TabelaRetorno = CadastroContato.CarregaInformacoesContato(vDadosContato)
            Else
                TabelaRetorno = CadastroContato.CarregaInformacoesContato(False)
            End If

            Return TabelaRetorno
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts the active operators of the store whose orcamento_comissao equals _ComissaoOrcamento
    ''' and returns True when at least one exists; a total of 3 gives True and 0 gives False.
    ''' IdLojaCadastro and ComissaoOrcamento have to be set first.
    ''' </summary>
    Public Function VerificaUsoGrupoComissao() As Boolean
        Try
            Dim tab As New DataTable
            tab = RealizaConecaoMysqlDataTable("select count(id) as total from gw_usuarios where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and orcamento_comissao='" & EscapaSql(_ComissaoOrcamento) & "'")

            ' A missing row or a NULL total is treated the same as a count of zero and returns
            ' False.
            If tab.Rows.Count > 0 Then
                If Not IsDBNull(tab.Rows(0).Item("total")) Then
                    If CDec(tab.Rows(0).Item("total")) > 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
