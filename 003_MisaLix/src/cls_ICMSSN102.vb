' Writes the ICMS data of one product line to the gw_nota_icms table. The caller sets the
' properties first, then calls GravaImposto, which looks up a non-deleted row by store, control
' number and product code. If no such row exists, GravaImposto inserts one and reads its id back.
' It then updates that row with the remaining values. The cash register and operator values in the
' insert do not come from this class's properties.
Imports GwDllEstoque
Imports MySql.Data.MySqlClient

Public Class cls_ICMSSN102
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal value As String)
            _orig = value
        End Set
    End Property

    Private _CSOSN As String
    Public Property CSOSN() As String
        Get
            Return _CSOSN
        End Get
        Set(ByVal value As String)
            _CSOSN = value
        End Set
    End Property

    ''' <summary>
    ''' Together with IdLojaCadastro and CodigoProduto, this value forms the key that GravaImposto
    ''' uses to find or create the row. Set all three before calling it.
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

    Private _dataEmissao As Date
    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As Date)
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
    ''' Returns Nothing or an empty string unchanged. Any other value goes through
    ''' MySqlHelper.EscapeString so that it can sit inside the single quotes of the SQL strings
    ''' built below.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaImposto()
        Try
            Dim dtimpostopro102 As New DataTable

            ' Stays 0 until a matching row id is read from the table.
            Dim idImposto As Double = 0
            ' The Double keys are concatenated as text, so a product code of 15 becomes '15' in
            ' the filter. Rows with excluido other than 0 are ignored.
            dtimpostopro102 = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

            If dtimpostopro102.Rows.Count > 0 Then
                ' If several rows match, only the first one returned is used.
                idImposto = dtimpostopro102.Rows(0)("id")
            Else
                ' Inserts only the key and operator columns. The update at the end fills in the
                ' rest, so a row can briefly exist with just these values.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                dtimpostopro102 = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")

                ' The inserted row is re-read with the same filter. If it does not come back, the
                ' exception below stops the method before any update runs.
                If dtimpostopro102.Rows.Count > 0 Then
                    idImposto = dtimpostopro102.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' Updates by id, so a repeated call with the same key overwrites the earlier values
            ' instead of adding a row. The date and the text fields are formatted or escaped
            ' before being concatenated.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',102_orig='" & EscapaSql(_orig) & "',102_CSOSN='" & EscapaSql(_CSOSN) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "' where id='" & idImposto & "'")

        Catch ex As Exception
            ' Only the message is passed on. The caller receives a plain Exception without the
            ' original exception's type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
