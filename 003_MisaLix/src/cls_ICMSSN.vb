' Records the ICMS data for one note item, for Simples Nacional CSOSN groups 300 and 400, in the
' MySQL table gw_nota_icms. Each class holds the item's values in properties, which must all be
' set before GravaImposto is called. GravaImposto finds the live row for the store, control number
' and product, creating that row first if none exists, and then updates it. Both classes write to
' the same row for the same key. Each fills only its own 300_ or 400_ columns, plus a set of
' shared columns that the last save overwrites.
Imports MisaLix.MdlFuncoesGerais
Imports MySql.Data.MySqlClient
''' <summary>
''' tabela  de aliquotas na pasta documentação na pasta icms
''' 2016 - 2017 0(zero) - CST: 00; 10; 20; 30; 40; 41; 50; 51; 60; 70; 90
''' 2018 - 2019 1(um) - CST: 00 p: || CSOSN: Operação com crédito: 101; 201; 900*
'''                   - CST: 40 e 41 p: || CSOSN: 102; 103; 300; 400*
'''                   - CST: 60 p: || CSOSN: 500
'''                   - CST: 90 p: || CSOSN: 900*
''' </summary>
Public Class cls_ICMSSN300
    ''' <summary>
    ''' Saved to column 300_orig. A value never set is Nothing, and the &amp; "" in the update turns
    ''' it into an empty string before escaping.
    ''' </summary>
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal value As String)
            _orig = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column 300_CSOSN, handled the same way as _orig.
    ''' </summary>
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
    ''' Part of the lookup key, together with _idLojaCadastro and _codigoProduto, so it must be set
    ''' before GravaImposto or the default 0 is matched.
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
    ''' <summary>
    ''' Written only by the update and never used to find the row, so changing it on a later save
    ''' updates the existing row.
    ''' </summary>
    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property
    ''' <summary>
    ''' Passed through FormataDataMysql into data_base. If it is never set, the default Date value
    ''' is what gets formatted.
    ''' </summary>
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
    ''' Upserts this item's ICMS row. Example: store 1, control 500, product 42 with no live row:
    ''' the select returns nothing, the insert adds the key row, the second select reads its id, and
    ''' the update fills the rest. A second call for the same key skips the insert and only updates.
    ''' </summary>
    Public Sub GravaImposto()
        Try
            Dim tb As New DataTable
            Dim id As Double = 0
            ' Only rows with excluido=0 count, so a logically deleted row for the same key is
            ' ignored and a new one is created. If several rows match, the first returned is used.
            tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If tb.Rows.Count > 0 Then
                id = tb.Rows(0).Item("id")
            Else
                ' Inserts only the key columns and the operator data (NumeroCaixa,
                ' CodigoUsuarioAbertura, NomeUsuarioAbertura), which come from outside this class.
                ' The remaining columns are filled by the later update.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & _numeroControle & "','" & CodigoProduto & "')")
                ' Repeats the same lookup to get the id of the row just inserted, because the
                ' insert call does not return it.
                tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If tb.Rows.Count > 0 Then
                    id = tb.Rows(0).Item("id")
                Else
                    ' Reached only if the new row cannot be read back. The Catch below rethrows it
                    ' with the same message.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If
            ' Writes through the id found above. datahora is refreshed on every save. descricao,
            ' grupo_icms, numero_orcamento and data_base are shared with the 400 class, so
            ' whichever saves last wins.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & MySqlHelper.EscapeString(_descricaoProduto & "") & "',300_orig='" & MySqlHelper.EscapeString(_orig & "") & "',300_CSOSN='" & MySqlHelper.EscapeString(_CSOSN & "") & "',grupo_icms='" & MySqlHelper.EscapeString(_grupoIcms & "") & "' where id='" & id & "'")
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the message. The original
            ' exception type and stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class

''' <summary>
''' tabela  de aliquotas na pasta documentação na pasta icms
''' 2016 - 2017 0(zero) - CST: 00; 10; 20; 30; 40; 41; 50; 51; 60; 70; 90
''' 2018 - 2019 1(um) - CST: 00 p: || CSOSN: Operação com crédito: 101; 201; 900*
'''                   - CST: 40 e 41 p: || CSOSN: 102; 103; 300; 400*
'''                   - CST: 60 p: || CSOSN: 500
'''                   - CST: 90 p: || CSOSN: 900*
''' </summary>
Public Class cls_ICMSSN400
    ''' <summary>
    ''' Same layout as cls_ICMSSN300, but saved to column 400_orig.
    ''' </summary>
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal value As String)
            _orig = value
        End Set
    End Property
    ''' <summary>
    ''' Saved to column 400_CSOSN.
    ''' </summary>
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
    ''' Part of the same three-value lookup key used by the 300 class, so both classes resolve to
    ''' the same row.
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
    ''' <summary>
    ''' Written only by the update, not used in the lookup.
    ''' </summary>
    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property
    ''' <summary>
    ''' Formatted by FormataDataMysql into the shared data_base column.
    ''' </summary>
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
    ''' Same find-or-insert-then-update sequence as cls_ICMSSN300.GravaImposto. Calling both classes
    ''' for one item yields a single row, with the 300 and 400 columns each filled.
    ''' </summary>
    Public Sub GravaImposto()
        Try
            Dim tb As New DataTable
            Dim id As Double = 0
            ' A row already created by the 300 class is found here, so no second insert happens.
            tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If tb.Rows.Count > 0 Then
                id = tb.Rows(0).Item("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & _numeroControle & "','" & CodigoProduto & "')")
                ' Re-reads the id after the insert. An id that is still missing leads to the
                ' exception below.
                tb = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If tb.Rows.Count > 0 Then
                    id = tb.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If
            ' Fills 400_orig and 400_CSOSN. It leaves the 300 columns untouched but overwrites the
            ' shared columns.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & MySqlHelper.EscapeString(_descricaoProduto & "") & "',400_orig='" & MySqlHelper.EscapeString(_orig & "") & "',400_CSOSN='" & MySqlHelper.EscapeString(_CSOSN & "") & "',grupo_icms='" & MySqlHelper.EscapeString(_grupoIcms & "") & "' where id='" & id & "'")
        Catch ex As Exception
            ' Rethrows with only the message, as in the 300 class.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
