' Keeps one reseller record from the MySQL table gw_revenda in its properties and moves it to and
' from the database: PesquisarRevenda fills the properties from a row, Gravar inserts or updates
' from them, and ExcluirRevenda and VoltarExcluido switch the soft-delete flag excluido. The list
' functions build fresh DataTables with fixed columns for display and leave the properties
' untouched, except that CarregaListaRevendas reads idLoja for its contact search. Every statement
' is assembled as text and run through RealizaConecaoMysqlDataTable, with text values passed
' through EscapaSql first. The id property links the steps: set it before searching, deleting or
' restoring, and Gravar assigns it after an insert.
Imports MySql.Data.MySqlClient

''' <summary>
''' The methods use the backing fields that Visual Basic creates for each auto-property (for example
''' _id for id), so a value set through a property is the value each method reads.
''' </summary>
Public Class cls_revenda


    ''' <summary>
    ''' Stored on insert and used to scope the CONTATO search in CarregaListaRevendas; the UPDATE in
    ''' Gravar does not change it.
    ''' </summary>
    Public Property idLoja As String

    ''' <summary>
    ''' Zero means the record has not been saved yet, and Gravar then inserts; any other value
    ''' selects the row for search, update, delete and restore.
    ''' </summary>
    Public Property id As Double

    Public Property tipo_empresa As String

    Public Property fantasia As String

    Public Property razao As String

    Public Property cep As String

    Public Property endereco As String

    Public Property numero As String

    Public Property complemento As String

    Public Property referencia As String

    Public Property bairro As String

    Public Property cidade As String

    Public Property estado As String

    Public Property uf As String

    Public Property dddfixo As String

    Public Property telefone As String

    Public Property dddcel As String

    Public Property celular As String

    Public Property email As String

    Public Property observacao As String

    Public Property latlog As String

    ''' <summary>
    ''' Written as a quoted number; PesquisarRevenda and CarregaListaRevendas only return rows where
    ''' it is 0.
    ''' </summary>
    Public Property desativado As Integer

    Public Property cnpj As String

    Public Property inscricao_estadual As String

    Public Property inscricao_municipal As String

    Public Property plano1 As String

    Public Property plano2 As String

    Public Property plano3 As String

    Public Property plano4 As String

    Public Property tabela_preco As String

    Public Property usuario As String

    ''' <summary>
    ''' Included in the INSERT and in the loaded data, but the UPDATE in Gravar leaves this column
    ''' as it was.
    ''' </summary>
    Public Property senha As String

    ''' <summary>
    ''' The contact fields from here down are read only by Gravar, to build a contact tied to this
    ''' reseller.
    ''' </summary>
    Public Property IdContato As Double

    Public Property TipoContato As String

    Public Property DDContato As String

    Public Property TelefoneContato As String

    Public Property RamalContato As String

    Public Property EmailContato As String

    Public Property RedeSocialContato As String

    Public Property NomeContato As String

    ''' <summary>
    '''  Exluir Revenda
    ''' </summary>
    Public Sub ExcluirRevenda()

        Try

            Dim strSqlRevenda As String
            ' Soft delete: the row stays in the table with excluido set to 1 and the time and
            ' operator stamped. The excluido = 0 condition means a second call matches no row and
            ' leaves the earlier stamp in place.
            strSqlRevenda = "UPDATE gw_revenda SET excluido = 1, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND id = '" & _id & "'"

            'Executa o Sql
            Call RealizaConecaoMysqlDataTable(strSqlRevenda)

        Catch ex As Exception
            ' Each catch in this class throws an ArgumentException carrying only the message, so
            ' callers lose the original exception type and stack trace.
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub


    ''' <summary>
    '''  Voltar Excluidos
    ''' </summary>
    Public Sub VoltarExcluido()

        Try

            Dim strSqlRevenda As String
            ' Reverses ExcluirRevenda; the excluido = 1 condition makes the call change nothing
            ' for a row that is not deleted.
            strSqlRevenda = "UPDATE gw_revenda SET excluido = 0, data_alteracao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND id = '" & _id & "'"

            'Executa o Sql
            Call RealizaConecaoMysqlDataTable(strSqlRevenda)

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Pesquisar Objeto
    ''' </summary>
    Public Function PesquisarRevenda() As Boolean
        Try

            Dim objDataTable As New DataTable

            ' Only a row that is neither deleted nor deactivated is found, so a deactivated
            ' reseller gives False here even though its id exists.
            objDataTable = RealizaConecaoMysqlDataTable("SELECT id, tipo_empresa, fantasia, razao, cep, endereco, numero, complemento, referencia, bairro, cidade, estado, uf, dddfixo, telefone, dddcel, celular, email, observacao, latlog, desativado, cnpj, inscricao_estadual, inscricao_municipal, plano1, plano2,  plano3, plano4, tabela_preco, usuario, senha FROM gw_revenda WHERE excluido = 0 AND desativado = 0 AND id = '" & _id & "'")
            ' If a row is found, its values overwrite the properties; if none is found, they keep
            ' their previous values and the function returns False.
            If objDataTable.Rows.Count > 0 Then
                _id = objDataTable.Rows(0)("id")
                _tipo_empresa = objDataTable.Rows(0)("tipo_empresa")
                _fantasia = objDataTable.Rows(0)("fantasia")
                _razao = objDataTable.Rows(0)("razao")
                _cep = objDataTable.Rows(0)("cep")
                _endereco = objDataTable.Rows(0)("endereco")
                _numero = objDataTable.Rows(0)("numero")
                _complemento = objDataTable.Rows(0)("complemento")
                _referencia = objDataTable.Rows(0)("referencia")
                _bairro = objDataTable.Rows(0)("bairro")
                _cidade = objDataTable.Rows(0)("cidade")
                _estado = objDataTable.Rows(0)("estado")
                _uf = objDataTable.Rows(0)("uf")
                _dddfixo = objDataTable.Rows(0)("dddfixo")
                _telefone = objDataTable.Rows(0)("telefone")
                _dddcel = objDataTable.Rows(0)("dddcel")
                _celular = objDataTable.Rows(0)("celular")
                _email = objDataTable.Rows(0)("email")
                _observacao = objDataTable.Rows(0)("observacao")
                _latlog = objDataTable.Rows(0)("latlog")
                ' Each value is converted to the type of its property, so a NULL column cannot
                ' become a String and ends in the ArgumentException below.
                _desativado = objDataTable.Rows(0)("desativado")
                _cnpj = objDataTable.Rows(0)("cnpj")
                _inscricao_estadual = objDataTable.Rows(0)("inscricao_estadual")
                _inscricao_municipal = objDataTable.Rows(0)("inscricao_municipal")
                _plano1 = objDataTable.Rows(0)("plano1")
                _plano2 = objDataTable.Rows(0)("plano2")
                _plano3 = objDataTable.Rows(0)("plano3")
                _plano4 = objDataTable.Rows(0)("plano4")
                _tabela_preco = objDataTable.Rows(0)("tabela_preco")
                _usuario = objDataTable.Rows(0)("usuario")
                _senha = objDataTable.Rows(0)("senha")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Carrega Lista das Revendas
    ''' </summary>
    Public Function CarregaListaRevendas(pesquisa As String, OpcaoPessquisa As String) As DataTable
        Try

            Dim objDataTable As New DataTable
            Dim objDataTableRetorno As New DataTable

            ' The first column is renamed Código, while the others keep the database column names;
            ' callers reading this table by name must use these headers.
            objDataTableRetorno.Columns.Add("Código", GetType(Double))
            objDataTableRetorno.Columns.Add("tipo_empresa", GetType(String))
            objDataTableRetorno.Columns.Add("fantasia", GetType(String))
            objDataTableRetorno.Columns.Add("razao", GetType(String))
            objDataTableRetorno.Columns.Add("cep", GetType(String))
            objDataTableRetorno.Columns.Add("endereco", GetType(String))
            objDataTableRetorno.Columns.Add("numero", GetType(String))
            objDataTableRetorno.Columns.Add("complemento", GetType(String))
            objDataTableRetorno.Columns.Add("referencia", GetType(String))
            objDataTableRetorno.Columns.Add("bairro", GetType(String))
            objDataTableRetorno.Columns.Add("cidade", GetType(String))
            objDataTableRetorno.Columns.Add("estado", GetType(String))
            objDataTableRetorno.Columns.Add("uf", GetType(String))
            objDataTableRetorno.Columns.Add("dddfixo", GetType(String))
            objDataTableRetorno.Columns.Add("telefone", GetType(String))
            objDataTableRetorno.Columns.Add("dddcel", GetType(String))
            objDataTableRetorno.Columns.Add("celular", GetType(String))
            objDataTableRetorno.Columns.Add("email", GetType(String))
            objDataTableRetorno.Columns.Add("observacao", GetType(String))
            objDataTableRetorno.Columns.Add("latlog", GetType(String))
            objDataTableRetorno.Columns.Add("desativado", GetType(Integer))
            objDataTableRetorno.Columns.Add("cnpj", GetType(String))
            objDataTableRetorno.Columns.Add("inscricao_estadual", GetType(String))
            objDataTableRetorno.Columns.Add("inscricao_municipal", GetType(String))
            objDataTableRetorno.Columns.Add("plano1", GetType(String))
            objDataTableRetorno.Columns.Add("plano2", GetType(String))
            objDataTableRetorno.Columns.Add("plano3", GetType(String))
            objDataTableRetorno.Columns.Add("plano4", GetType(String))
            objDataTableRetorno.Columns.Add("tabela_preco", GetType(String))
            objDataTableRetorno.Columns.Add("usuario", GetType(String))
            objDataTableRetorno.Columns.Add("senha", GetType(String))


            Dim strSql As String = ""

            ' In Visual Basic a Nothing string equals "", so both an empty and a missing search
            ' text add no filter and every active reseller is returned.
            If pesquisa <> "" Then
                ' The option must match one of these labels exactly, including case and accents;
                ' any other value leaves strSql empty and the search is not filtered. Example:
                ' pesquisa "ana" with "FANTASIA" appends " and fantasia LIKE '%ana%'", a match
                ' anywhere in the name.
                Select Case OpcaoPessquisa
                    Case "FANTASIA"
                        strSql = " and fantasia LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "RAZÃO SOCIAL"
                        strSql = " and razao LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "CONTATO"
                        ' Matches resellers through their contacts: gw_contatos_gerais rows for
                        ' this store, marked REVENDA, whose contact name contains the text, with
                        ' codigo_setor holding the reseller id.
                        strSql = " and id in (select codigo_setor from gw_contatos_gerais where excluido = 0 and idloja = '" & EscapaSql(idLoja) & "' and descricao_setor = 'REVENDA' and nome_contato like '%" & EscapaSql(pesquisa) & "%')"
                    Case "CNPJ"
                        strSql = " and cnpj LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "IM"
                        strSql = " and inscricao_municipal LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "IE"
                        strSql = " and inscricao_estadual LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "EMAIL"
                        strSql = " and email LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "ENDEREÇO"
                        strSql = " and endereco LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "CIDADE"
                        strSql = " and cidade LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "ESTADO"
                        strSql = " and estado LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "BAIRRO"
                        strSql = " and bairro LIKE '%" & EscapaSql(pesquisa) & "%'"
                    Case "TELEFONE"
                        strSql = " and telefone LIKE '%" & EscapaSql(pesquisa) & "%'"
                End Select
            End If

            'Carrega Objeto
            objDataTable = RealizaConecaoMysqlDataTable("SELECT id, tipo_empresa, fantasia, razao, cep, endereco, numero, complemento, referencia, bairro, cidade, estado, uf, dddfixo, telefone, dddcel, celular, email, observacao, latlog, desativado, cnpj, inscricao_estadual, inscricao_municipal, plano1, plano2,  plano3, plano4, tabela_preco, usuario, senha FROM gw_revenda WHERE excluido = 0 AND desativado = 0" & strSql & "")

            If objDataTable.Rows.Count > 0 Then
                For i As Double = 0 To objDataTable.Rows.Count - 1
                    ' Values are copied in the same order as the columns declared above; adding or
                    ' moving a column means changing both lists together.
                    objDataTableRetorno.Rows.Add(objDataTable.Rows(i)("id"), objDataTable.Rows(i)("tipo_empresa"), objDataTable.Rows(i)("fantasia"), objDataTable.Rows(i)("razao"), objDataTable.Rows(i)("cep"), objDataTable.Rows(i)("endereco"), objDataTable.Rows(i)("numero"), objDataTable.Rows(i)("complemento"), objDataTable.Rows(i)("referencia"), objDataTable.Rows(i)("bairro"), objDataTable.Rows(i)("cidade"), objDataTable.Rows(i)("estado"), objDataTable.Rows(i)("uf"), objDataTable.Rows(i)("dddfixo"), objDataTable.Rows(i)("telefone"), objDataTable.Rows(i)("dddcel"), objDataTable.Rows(i)("celular"), objDataTable.Rows(i)("email"), objDataTable.Rows(i)("observacao"), objDataTable.Rows(i)("latlog"), objDataTable.Rows(i)("desativado"), objDataTable.Rows(i)("cnpj"), objDataTable.Rows(i)("inscricao_estadual"), objDataTable.Rows(i)("inscricao_municipal"), objDataTable.Rows(i)("plano1"), objDataTable.Rows(i)("plano2"), objDataTable.Rows(i)("plano3"), objDataTable.Rows(i)("plano4"), objDataTable.Rows(i)("tabela_preco"), objDataTable.Rows(i)("usuario"), objDataTable.Rows(i)("senha"))
                Next i
            End If

            objDataTable = Nothing

            Return objDataTableRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Carrega Lista de Revendas
    ''' </summary>
    Public Function CarregaListaRevendaExcluidas()
        Try

            Dim objDataTable As New DataTable
            Dim objDataTableRetorno As New DataTable

            objDataTableRetorno.Columns.Add("id", GetType(Double))
            objDataTableRetorno.Columns.Add("tipo_empresa", GetType(String))
            objDataTableRetorno.Columns.Add("fantasia", GetType(String))
            objDataTableRetorno.Columns.Add("razao", GetType(String))
            objDataTableRetorno.Columns.Add("data_alteracao", GetType(String))
            objDataTableRetorno.Columns.Add("nome_operador", GetType(String))

            'Carrega Objeto
            objDataTable = RealizaConecaoMysqlDataTable("SELECT id, tipo_empresa, fantasia, razao, data_alteracao, nome_operador FROM gw_revenda WHERE excluido = 1 AND desativado = 0 ")

            If objDataTable.Rows.Count > 0 Then
                For i As Integer = 0 To objDataTable.Rows.Count - 1
                    objDataTableRetorno.Rows.Add(objDataTable.Rows(i)("id"), objDataTable.Rows(i)("tipo_empresa"), objDataTable.Rows(i)("fantasia"), objDataTable.Rows(i)("razao"), objDataTable.Rows(i)("data_alteracao"), objDataTable.Rows(i)("nome_operador"))
                Next i
            End If

            objDataTable = Nothing

            Return objDataTableRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Função Gravar
    ''' </summary>
    Public Function Gravar() As Double
        Try

            ' A zero id selects the insert path; any other id updates the existing non-deleted
            ' row.
            If _id = 0 Then
                'SQL Insert
                Call RealizaConecaoMysqlDataTable("INSERT INTO gw_revenda (idloja, data_cadastro, codigo_operador, nome_operador, tipo_empresa, fantasia, razao, cep, endereco, numero, complemento, referencia, bairro, cidade, estado, uf, dddfixo, telefone, dddcel, celular, email, observacao, latlog, desativado, cnpj, inscricao_estadual,  inscricao_municipal, plano1, plano2, plano3, plano4, tabela_preco, usuario, senha) VALUES ('" & EscapaSql(_idLoja) & "', '" & ObterDataAtualPadraoMysql() & "', '" & CodigoUsuarioAbertura & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & EscapaSql(_tipo_empresa) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_fantasia)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_razao)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_cep)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_endereco)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_numero)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_complemento)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_referencia)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_bairro)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_cidade)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_estado)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_uf)))) & "', '" & EscapaSql(_dddfixo) & "', '" & EscapaSql(_telefone) & "', '" & EscapaSql(_dddcel) & "', '" & EscapaSql(_celular) & "', '" & EscapaSql(_email) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_observacao)))) & "', '" & EscapaSql(_latlog) & "', '" & _desativado & "', '" & EscapaSql(_cnpj) & "', '" & EscapaSql(_inscricao_estadual) & "', '" & EscapaSql(_inscricao_municipal) & "', '" & EscapaSql(_plano1) & "', '" & EscapaSql(_plano2) & "', '" & EscapaSql(_plano3) & "', '" & EscapaSql(_plano4) & "', '" & EscapaSql(_tabela_preco) & "', '" & EscapaSql(_usuario) & "', '" & EscapaSql(_senha) & "')")

                'Pesquisa de Identidade
                Dim objDataTable As New DataTable

                ' The new id is read back as the first non-deleted row with this cnpj.
                ' VerificaCNPJ, which reports whether another non-deleted row already has the same
                ' cnpj, keeps this lookup to a single row when it is called before saving.
                objDataTable = RealizaConecaoMysqlDataTable("SELECT id FROM gw_revenda WHERE excluido = 0 AND cnpj = '" & EscapaSql(_cnpj) & "'")

                ' If no row matches, Rows(0) raises an error that reaches the catch below.
                _id = objDataTable.Rows(0)("id")
            Else
                'Sql Update
                RealizaConecaoMysqlDataTable("UPDATE gw_revenda SET data_alteracao = '" & ObterDataAtualPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', tipo_empresa = '" & EscapaSql(_tipo_empresa) & "', fantasia = '" & EscapaSql(Trim(RemoveAcentos(UCase(_fantasia)))) & "', razao = '" & EscapaSql(Trim(RemoveAcentos(UCase(_razao)))) & "', cep = '" & EscapaSql(_cep) & "', endereco = '" & EscapaSql(Trim(RemoveAcentos(UCase(_endereco)))) & "', numero = '" & EscapaSql(Trim(RemoveAcentos(UCase(_numero)))) & "', complemento = '" & EscapaSql(Trim(RemoveAcentos(UCase(_complemento)))) & "', referencia = '" & EscapaSql(Trim(RemoveAcentos(UCase(_referencia)))) & "', bairro = '" & EscapaSql(Trim(RemoveAcentos(UCase(_bairro)))) & "', cidade = '" & EscapaSql(Trim(RemoveAcentos(UCase(_cidade)))) & "', estado = '" & EscapaSql(Trim(RemoveAcentos(UCase(_estado)))) & "', uf = '" & EscapaSql(Trim(RemoveAcentos(UCase(_uf)))) & "', dddfixo = '" & EscapaSql(_dddfixo) & "', telefone = '" & EscapaSql(_telefone) & "', dddcel = '" & EscapaSql(_dddcel) & "', celular = '" & EscapaSql(_celular) & "', email = '" & EscapaSql(_email) & "', observacao = '" & EscapaSql(Trim(RemoveAcentos(UCase(_observacao)))) & "', latlog = '" & EscapaSql(_latlog) & "', desativado = '" & _desativado & "', cnpj = '" & EscapaSql(_cnpj) & "', inscricao_estadual = '" & EscapaSql(_inscricao_estadual) & "', inscricao_municipal = '" & EscapaSql(_inscricao_municipal) & "'," & " plano1 = '" & EscapaSql(_plano1) & "', plano2 = '" & EscapaSql(_plano2) & "', plano3 = '" & EscapaSql(_plano3) & "', plano4 = '" & EscapaSql(_plano4) & "', tabela_preco = '" & EscapaSql(_tabela_preco) & "', usuario = '" & EscapaSql(_usuario) & "' WHERE excluido = 0 AND id = '" & _id & "'")
            End If

            ' And evaluates all three tests; a Nothing value counts as empty, so the contact is
            ' built only when name, type and phone all have text.
            If _NomeContato <> "" And _TipoContato <> "" And _TelefoneContato <> "" Then
                Dim objCadastroContato As cls_cadastro_contato
                ' Takes _id after the insert or update, so a new reseller's contact gets the id
                ' just read back.
                objCadastroContato = New cls_cadastro_contato(_idLoja, SetorCadastroContatos.revenda, _id, _IdContato, Trim(RemoveAcentos(UCase(_NomeContato))), _DDContato, Trim(RemoveAcentos(UCase(_TelefoneContato))), Trim(RemoveAcentos(UCase(_RamalContato))), Trim(RemoveAcentos(UCase(_TipoContato))), Trim(RemoveAcentos(UCase(_EmailContato))), Trim(RemoveAcentos(UCase(_RedeSocialContato))))
            End If

            ' Returns the id of the saved row, whether it was just assigned by the insert or was
            ' already set.
            Return _id

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Verifica CNPJ
    ''' </summary>
    Public Function VerificaCNPJ() As Boolean
        Try

            Dim objDataTable As New DataTable

            ' Excluding the reseller's own id lets an update keep its current cnpj. With id 0 no
            ' existing row is excluded, so any non-deleted row with this cnpj makes the result
            ' True.
            objDataTable = RealizaConecaoMysqlDataTable("SELECT cnpj FROM gw_revenda WHERE excluido=0 and id <> '" & _id & "' AND cnpj = '" & EscapaSql(_cnpj) & "'")

            ' True means another active record already uses this cnpj.
            If objDataTable.Rows.Count <> 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Carrega Listagem das Revendas Excluidas
    ''' </summary>
    Public Function CarregaListaHistorico() As DataTable
        Try

            Dim objDataTable As New DataTable
            Dim objDataTableRetorno As New DataTable

            objDataTableRetorno.Columns.Add("Código", GetType(Double))
            objDataTableRetorno.Columns.Add("Tipo Empresa", GetType(String))
            objDataTableRetorno.Columns.Add("Fantasia", GetType(String))
            objDataTableRetorno.Columns.Add("Razão", GetType(String))
            ' data_alteracao is typed as DateTime in this table, so each value must convert to a
            ' date when the row is added.
            objDataTableRetorno.Columns.Add("Data Alteração", GetType(DateTime))
            objDataTableRetorno.Columns.Add("Operador", GetType(String))

            'Carrega Objeto
            objDataTable = RealizaConecaoMysqlDataTable("SELECT id, tipo_empresa, fantasia, razao, data_alteracao, nome_operador FROM gw_revenda WHERE excluido = 1")

            If objDataTable.Rows.Count > 0 Then
                For i As Double = 0 To objDataTable.Rows.Count - 1
                    objDataTableRetorno.Rows.Add(objDataTable.Rows(i)("id"), objDataTable.Rows(i)("tipo_empresa"), objDataTable.Rows(i)("fantasia"), objDataTable.Rows(i)("razao"), objDataTable.Rows(i)("data_alteracao"), objDataTable.Rows(i)("nome_operador"))
                Next i
            End If

            objDataTable = Nothing

            Return objDataTableRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escapa um valor de texto para uso em SQL
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        ' A Nothing value becomes an empty string, so fields never set are saved as '' rather than
        ' NULL.
        If valor Is Nothing Then Return ""
        ' The escaped text is always placed inside single quotes by the callers, which is what the
        ' escaping of quotes and backslashes protects.
        Return MySqlHelper.EscapeString(valor)
    End Function


End Class
