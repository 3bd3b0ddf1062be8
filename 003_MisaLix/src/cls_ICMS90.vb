' Holds the values of an ICMS group 90 tax line for one product on a document, plus the store,
' control number, budget number, emission date, description and group name that identify and
' describe it. Callers fill the properties first and then call GravaImposto. GravaImposto finds
' the live row in gw_nota_icms for the store, control number and product, inserting one if none
' exists. It then updates that row with the date, budget number, description, origin, CST and
' group.
Imports MySql.Data.MySqlClient

Public Class cls_ICMS90
  
    ''' <summary>
    ''' ICMS group 90 values are kept as strings exactly as assigned; GravaImposto writes _orig and
    ''' _CST, escaped, into the 90_orig and 90_CST columns.
    ''' </summary>
    Private _orig As String
    Private _CST As String
    Private _modBC As String
    Private _vBC As String
    Private _pRedBC As String
    Private _pICMS As String
    Private _vICMS As String
    Private _modBCST As String
    Private _pMVAST As String
    Private _pRedBCST As String
    Private _vBCST As String
    Private _pICMSST As String
    Private _vICMSST As String
    Private _vICMSDeson As String
    Private _motDesICMS As String

    ''' <summary>
    ''' _idLojaCadastro, _numeroControle and _codigoProduto together form the lookup key for the
    ''' gw_nota_icms row, so all three must be set before GravaImposto is called.
    ''' </summary>
    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As Date
    Private _codigoProduto As Double
    Private _idLojaCadastro As Double
    Private _descricaoProduto As String
    Private _grupoIcms As String

    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(ByVal Value As String)
            _grupoIcms = Value
        End Set
    End Property

    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal Value As String)
            _descricaoProduto = Value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal Value As Double)
            _idLojaCadastro = Value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal Value As Double)
            _codigoProduto = Value
        End Set
    End Property

    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal Value As Date)
            _dataEmissao = Value
        End Set
    End Property


    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal Value As Double)
            _numeroOrcamento = Value
        End Set
    End Property


    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal Value As Double)
            _numeroControle = Value
        End Set
    End Property

    Public Property motDesICMS() As String
        Get
            Return _motDesICMS
        End Get
        Set(ByVal Value As String)
            _motDesICMS = Value
        End Set
    End Property

    Public Property vICMSDeson() As String
        Get
            Return _vICMSDeson
        End Get
        Set(ByVal Value As String)
            _vICMSDeson = Value
        End Set
    End Property

    Public Property vICMSST() As String
        Get
            Return _vICMSST
        End Get
        Set(ByVal Value As String)
            _vICMSST = Value
        End Set
    End Property


    Public Property pICMSST() As String
        Get
            Return _pICMSST
        End Get
        Set(ByVal Value As String)
            _pICMSST = Value
        End Set
    End Property

    Public Property vBCST() As String
        Get
            Return _vBCST
        End Get
        Set(ByVal Value As String)
            _vBCST = Value
        End Set
    End Property

    Public Property pRedBCST() As String
        Get
            Return _pRedBCST
        End Get
        Set(ByVal Value As String)
            _pRedBCST = Value
        End Set
    End Property

    Public Property pMVAST() As String
        Get
            Return _pMVAST
        End Get
        Set(ByVal Value As String)
            _pMVAST = Value
        End Set
    End Property

    Public Property modBCST() As String
        Get
            Return _modBCST
        End Get
        Set(ByVal Value As String)
            _modBCST = Value
        End Set
    End Property

    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(ByVal Value As String)
            _vICMS = Value
        End Set
    End Property

    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(ByVal Value As String)
            _pICMS = Value
        End Set
    End Property

    Public Property pRedBC() As String
        Get
            Return _pRedBC
        End Get
        Set(ByVal Value As String)
            _pRedBC = Value
        End Set
    End Property

    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(ByVal Value As String)
            _vBC = Value
        End Set
    End Property
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(ByVal Value As String)
            _modBC = Value
        End Set
    End Property
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal Value As String)
            _CST = Value
        End Set
    End Property

    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal Value As String)
            _orig = Value
        End Set
    End Property

    ''' <summary>
    ''' If() maps Nothing to an empty string before escaping, so an unset property is written as ''
    ''' rather than passing Nothing to EscapeString.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub GravaImposto()
        Try
            Dim dr As New DataTable
            Dim idImposto As Double = 0
            ' Only rows with excluido=0 count, so a row flagged as deleted for the same store,
            ' control number and product is ignored and a new one is inserted.
            dr = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If dr.Rows.Count > 0 Then
                ' If more than one live row matches, the first row returned is the one that gets
                ' updated.
                idImposto = dr.Rows(0).Item("id")
            Else
                ' The insert fills only the key columns and the register and operator values,
                ' which are not members of this class; every other column is filled by the update
                ' below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                ' The insert's result is not read, so the id is found by repeating the same key
                ' query. For example, with store 1, control 55 and product 100, the first query
                ' finds nothing, the insert adds the row, and this query returns its id.
                dr = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If dr.Rows.Count > 0 Then
                    idImposto = dr.Rows(0).Item("id")
                Else
                    ' Reached when the row still cannot be found after the insert, so the update
                    ' never runs.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' The update targets the row by id alone. It sets datahora from
            ' ObterDataHoraPadraoMysql and data_base from _dataEmissao via FormataDataMysql. The
            ' string fields go through EscapaSql, while the Double fields are concatenated as
            ' their default text form.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',90_orig='" & EscapaSql(_orig) & "',90_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "' where id='" & idImposto & "'")

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message; the original
            ' exception type and stack trace are not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
