' Stores the ICMS record of one product line of a note for the exempt, non-taxed and suspended
' groups, where no tax value is calculated. A caller fills the properties and calls GravaImposto.
' GravaImposto finds or creates the gw_nota_icms row keyed by IdLojaCadastro, NumeroControle and
' CodigoProduto. It then writes origin and CST into the column set of the group named by
' GrupoIcms, with zero base and zero ICMS.
Imports MySql.Data.MySqlClient
Public Class cls_ICMS40
    ''' <summary>
    ''' NumeroControle, IdLojaCadastro and CodigoProduto together pick the row with excluido=0 in
    ''' gw_nota_icms that GravaImposto updates.
    ''' </summary>
    Private _numeroControle As Double
    Property NumeroControle As Double
        Get
            Return Me._numeroControle
        End Get
        Set(ByVal value As Double)
            Me._numeroControle = value
        End Set
    End Property
    Private _numeroOrcamento As Double
    Property NumeroOrcamento As Double
        Get
            Return Me._numeroOrcamento
        End Get
        Set(ByVal value As Double)
            Me._numeroOrcamento = value
        End Set
    End Property
    Private _dataEmissao As Date
    Property DataEmissao As Date
        Get
            Return Me._dataEmissao
        End Get
        Set(ByVal value As Date)
            Me._dataEmissao = value
        End Set
    End Property
    Private _codigoProduto As Double
    Property CodigoProduto As Double
        Get
            Return Me._codigoProduto
        End Get
        Set(ByVal value As Double)
            Me._codigoProduto = value
        End Set
    End Property
    Private _idLojaCadastro As Double
    Property IdLojaCadastro As Double
        Get
            Return Me._idLojaCadastro
        End Get
        Set(ByVal value As Double)
            Me._idLojaCadastro = value
        End Set
    End Property
    Private _descricaoProduto As String
    Property DescricaoProduto As String
        Get
            Return Me._descricaoProduto
        End Get
        Set(ByVal value As String)
            Me._descricaoProduto = value
        End Set
    End Property
    ''' <summary>
    ''' Must equal one of the three labels tested in GravaImposto exactly, including the numeric
    ''' prefix and the accented text. Any other value, Nothing included, ends in the exception of
    ''' the Case Else branch.
    ''' </summary>
    Private _grupoIcms As String
    Property GrupoIcms As String
        Get
            Return Me._grupoIcms
        End Get
        Set(ByVal value As String)
            Me._grupoIcms = value
        End Set
    End Property
    Private _valorBC As Decimal
    Property ValorBC As Decimal
        Get
            Return Me._valorBC
        End Get
        Set(ByVal value As Decimal)
            Me._valorBC = value
        End Set
    End Property
    Private _orig As String
    Property orig() As String
        Get
            Return Me._orig
        End Get
        Set(ByVal value As String)
            Me._orig = value
        End Set
    End Property
    Private _CST As String
    Property CST() As String
        Get
            Return Me._CST
        End Get
        Set(ByVal value As String)
            Me._CST = value
        End Set
    End Property
    Private _vICMSDeson As String
    Property vICMSDeson() As String
        Get
            Return Me._vICMSDeson
        End Get
        Set(ByVal value As String)
            Me._vICMSDeson = value
        End Set
    End Property
    Private _motDesICMS As String
    Property motDesICMS() As String
        Get
            Return Me._motDesICMS
        End Get
        Set(ByVal value As String)
            Me._motDesICMS = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so text values can sit inside the
    ''' single-quoted SQL literals built below.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub GravaImposto()
        Try
            Dim dtDados As New DataTable
            Dim idImposto As Double = 0.00

            ' Reuses the first non-deleted row for this store, control number and product, or else
            ' inserts one with the current till and operator values and selects again. The insert
            ' does not set excluido, so the second select finds the row only if that column ends
            ' up 0. If no row is found, the call stops before any group columns are written.
            dtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If dtDados.Rows.Count > 0 Then
                idImposto = dtDados.Rows(0)("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & Me._numeroControle & "','" & Me.CodigoProduto & "')")
                dtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If dtDados.Rows.Count > 0 Then
                    idImposto = dtDados.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            ' The group decides which prefixed column set, 40_, 41_ or 50_, gets orig and CST, and
            ' the three updates otherwise write the same columns. This check comes after the
            ' find-or-create step, so an unrecognised group can still leave a newly inserted row
            ' holding only the key and operator columns.
            Select Case _grupoIcms
                Case "40=Isenta"
                    RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',40_orig='" & EscapaSql(_orig) & "',40_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',vBC='" & FormataMoedaMysql("0") & "',valor_icms='" & FormataMoedaMysql("0") & "' where id='" & idImposto & "'")
                Case "41=Não tributada"
                    RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',41_orig='" & EscapaSql(_orig) & "',41_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',vBC='" & FormataMoedaMysql("0") & "',valor_icms='" & FormataMoedaMysql("0") & "' where id='" & idImposto & "'")
                Case "50=Suspensão"
                    RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',50_orig='" & EscapaSql(_orig) & "',50_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',vBC='" & FormataMoedaMysql("0") & "',valor_icms='" & FormataMoedaMysql("0") & "' where id='" & idImposto & "'")
                Case Else
                    Throw New Exception("Grupo fora da sequência do icms,operação cancelada!")
            End Select


        Catch ex As Exception
            ' Callers get a new plain Exception carrying only the message of whatever failed,
            ' whether a query, the lookup or the group check.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
