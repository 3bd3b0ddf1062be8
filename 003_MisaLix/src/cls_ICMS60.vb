' Holds tax data for one product of a control number and saves it into the MySQL table
' gw_nota_icms. Callers set the properties first and then call GravaImposto. It finds the live row
' for the store, control number and product, inserts that row when it is absent, and then
' overwrites its columns from the properties. Text values pass through EscapaTexto before they go
' into the SQL strings, while numbers and dates are concatenated directly.
Imports MySql.Data.MySqlClient

Public Class cls_ICMS60
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal value As String)
            _orig = value
        End Set
    End Property

    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal value As String)
            _CST = value
        End Set
    End Property

    Private _vBCSTRet As String
    Public Property vBCSTRet() As String
        Get
            Return _vBCSTRet
        End Get
        Set(ByVal value As String)
            _vBCSTRet = value
        End Set
    End Property

    Private _vICMSSTRet As String
    Public Property vICMSSTRet() As String
        Get
            Return _vICMSSTRet
        End Get
        Set(ByVal value As String)
            _vICMSSTRet = value
        End Set
    End Property

    ''' <summary>
    ''' Together with _idLojaCadastro and _codigoProduto, this forms the key that GravaImposto uses
    ''' to find the row, so all three must be set before it is called.
    ''' </summary>
    Private _numeroControle As Double
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property

    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Private _dataEmissao As DateTime
    Public Property DataEmissao() As DateTime
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As DateTime)
            _dataEmissao = value
        End Set
    End Property

    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property

    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Private _descricaoProduto As String
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal value As String)
            _descricaoProduto = value
        End Set
    End Property

    Private _grupoIcms As String
    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(ByVal value As String)
            _grupoIcms = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing is returned unchanged, and the caller then concatenates it as an empty string. Any
    ''' other text is escaped by MySqlHelper so that quotes inside it cannot end the SQL literal.
    ''' </summary>
    Private Function EscapaTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaImposto()
        ' The row is looked up, inserted if missing, and then looked up again, because the insert
        ' does not return the new id. For example, with store 1, control 500 and product 42, the
        ' first call inserts a row and updates it. A second call finds that row's id and only
        ' updates it, so repeating the call does not add duplicate rows.
        Try
            Dim dt As New DataTable

            'inicializa
            Dim id As Double = 0

            'seleciona tabela de imposto
            dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

            'verifica se existe
            If dt.Rows.Count > 0 Then
                'seleciona o id do imposto
                id = dt.Rows(0)("id")
            Else
                'grava o controle
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) " &
                                                "values ('" & _idLojaCadastro & "','" & EscapaTexto(NumeroCaixa) & "','" & EscapaTexto(CodigoUsuarioAbertura) & "','" & EscapaTexto(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")

                'seleciona tabela de imposto
                dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

                'verifica se existe
                If dt.Rows.Count > 0 Then
                    'seleciona o id do imposto
                    id = dt.Rows(0)("id")
                Else
                    ' This is reached only if the row is still missing right after the insert. The
                    ' message is caught below and rethrown.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' This runs on both paths, whether the row was found or inserted. It writes the
            ' properties into the row with that id, with orig and CST going to the columns 60_orig
            ' and 60_CST.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set " &
                                         "datahora='" & ObterDataHoraPadraoMysql() & "'," &
                                         "data_base='" & FormataDataMysql(_dataEmissao) & "'," &
                                         "numero_orcamento='" & _numeroOrcamento & "'," &
                                         "codigo_produto='" & _codigoProduto & "'," &
                                         "descricao='" & EscapaTexto(_descricaoProduto) & "'," &
                                         "60_orig='" & EscapaTexto(_orig) & "'," &
                                         "60_CST='" & EscapaTexto(_CST) & "'," &
                                         "grupo_icms='" & EscapaTexto(_grupoIcms) & "' where id='" & id & "'")


        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the message, so the original
            ' exception type and stack trace do not reach them.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
