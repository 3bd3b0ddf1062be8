' Saves and restores four Boolean report options for one store (IdLojaCadastro) and the logged-in
' operator (CodigoUsuarioAbertura) in table gw_orcamento_parametrorel. Set IdLojaCadastro before
' calling either method. CarregaDadosConfig copies the matching row into the properties.
' GravaParametroRelatorio writes the properties back, creating the row first if none exists. Both
' pick the row with the highest id, so if duplicate rows exist for a store and operator, only the
' newest is read or updated.
Imports MySql.Data.MySqlClient

Public Class cls_orcamento_impressao_filtro
    Private _modelo2 As Boolean
    Private _exibirImagem As Boolean
    Private _exibirMarcaDagua As Boolean
    ''' <summary>
    ''' Defaults to 0 if never set, and the queries then look for rows with idloja 0.
    ''' </summary>
    Private _idLojaCadastro As Integer
    Private _exibirBanco As Boolean

    Public Property ExibirBanco() As Boolean
        Get
            Return _exibirBanco
        End Get
        Set(ByVal value As Boolean)
            _exibirBanco = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property ExibirMarcaDagua() As Boolean
        Get
            Return _exibirMarcaDagua
        End Get
        Set(ByVal value As Boolean)
            _exibirMarcaDagua = value
        End Set
    End Property


    Public Property ExibirImagem() As Boolean
        Get
            Return _exibirImagem
        End Get
        Set(ByVal value As Boolean)
            _exibirImagem = value
        End Set
    End Property


    Public Property Modelo2() As Boolean
        Get
            Return _modelo2
        End Get
        Set(ByVal value As Boolean)
            _modelo2 = value
        End Set
    End Property


    ''' <summary>
    ''' Finds the row's id, inserting a default row if needed, then updates the four flag columns of
    ''' that one row by id. The Booleans are concatenated as True/False, which MySQL reads as
    ''' boolean literals.
    ''' </summary>
    Public Sub GravaParametroRelatorio()
        Dim mTabela_Geral As DataTable
        Dim mIdGeral As Integer
        Try

            'Vamos ver se o usuario tem os parametros cadastros, caso negativo, irá cadastrar.
            mIdGeral = 0
            mTabela_Geral = New DataTable
            ' Sorting by id descending makes Rows(0) the newest row when several match.
            mTabela_Geral = RealizaConecaoMysqlDataTable("select * from gw_orcamento_parametrorel where idloja='" & _idLojaCadastro & "' and codigo_operador='" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' order by id desc")

            If mTabela_Geral.Rows.Count > 0 Then
                mIdGeral = mTabela_Geral.Rows(0)("id")
            Else
                'Irá inserir um registro com informações padrões.
                RealizaConecaoMysqlDataTable("insert into gw_orcamento_parametrorel (numero_caixa,idloja,codigo_operador,nome_operador) values ('" & MySqlHelper.EscapeString(mdllicenca.NumeroCaixa) & "','" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "')")
                'Vamos verificar novamente, para ver se realmente criou o registro.
                mTabela_Geral = RealizaConecaoMysqlDataTable("select * from gw_orcamento_parametrorel where idloja='" & _idLojaCadastro & "' and codigo_operador='" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' order by id desc")
                If mTabela_Geral.Rows.Count > 0 Then
                    mIdGeral = mTabela_Geral.Rows(0)("id")
                Else
                    ' Raised when the insert produced no row the same filter can find, so no
                    ' update is attempted.
                    Throw New Exception("Não foi possível selecionar os dados da configuração do relatório!")
                End If
            End If

            'Vamos atualizar os dados.
            RealizaConecaoMysqlDataTable("update gw_orcamento_parametrorel set imagem=" & _exibirImagem & ",marca_dagua=" & _exibirMarcaDagua & ",exibir_banco=" & _exibirBanco & ",modelo=" & _modelo2 & " where id='" & mIdGeral & "'")


        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Function CarregaDadosConfig() As Boolean
        Dim mTabela_Geral As DataTable
        Try
            mTabela_Geral = New DataTable
            mTabela_Geral = RealizaConecaoMysqlDataTable("select * from gw_orcamento_parametrorel where idloja='" & _idLojaCadastro & "' and codigo_operador='" & MySqlHelper.EscapeString(CodigoUsuarioAbertura) & "' order by id desc")

            ' When no row exists, False is returned and the properties keep their current values.
            If mTabela_Geral.Rows.Count > 0 Then

                ' Each column value is converted implicitly to Boolean when assigned to a field.
                _exibirBanco = mTabela_Geral.Rows(0)("exibir_banco")
                _exibirImagem = mTabela_Geral.Rows(0)("imagem")
                _exibirMarcaDagua = mTabela_Geral.Rows(0)("marca_dagua")
                _modelo2 = mTabela_Geral.Rows(0)("modelo")

                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
