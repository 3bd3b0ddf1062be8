' Computes ICMS for one invoice item whose base is reduced by a rate, and saves the result to the
' 20_-prefixed columns of a gw_nota_icms row. GravaImposto first cuts the pRedBC amount from
' ValorBC, then works out the ICMS on the reduced base, and keeps both results in the object's own
' fields. It then finds or creates the live row for the store, control number and product. Finally
' it overwrites that row's tax columns with one update keyed by the row id.
Imports MySql.Data.MySqlClient

Public Class cls_ICMS20

    Private _numeroControle As Double
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal Value As Double)
            _numeroControle = Value
        End Set
    End Property
    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal Value As Double)
            _numeroOrcamento = Value
        End Set
    End Property
    Private _dataEmissao As Date
    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal Value As Date)
            _dataEmissao = Value
        End Set
    End Property




    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal Value As Double)
            _codigoProduto = Value
        End Set
    End Property
    ''' <summary>
    ''' Together with NumeroControle and CodigoProduto, this selects which gw_nota_icms row the save
    ''' lands on.
    ''' </summary>
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal Value As Double)
            _idLojaCadastro = Value
        End Set
    End Property

    Private _descricaoProduto As String
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal Value As String)
            _descricaoProduto = Value
        End Set
    End Property
    Private _grupoIcms As String
    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(ByVal Value As String)
            _grupoIcms = Value
        End Set
    End Property
    ''' <summary>
    ''' GravaImposto overwrites this with the reduced base, so reading ValorBC after a save gives
    ''' the reduced value, and saving twice reduces it twice.
    ''' </summary>
    Private _valorBC As Decimal
    Public Property ValorBC() As Decimal
        Get
            Return _valorBC
        End Get
        Set(ByVal Value As Decimal)
            _valorBC = Value
        End Set
    End Property
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal Value As String)
            _orig = Value
        End Set
    End Property

    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal Value As String)
            _CST = Value
        End Set
    End Property

    Private _modBC As String
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(ByVal Value As String)
            _modBC = Value
        End Set
    End Property
    ''' <summary>
    ''' Reduction rate as text. It sets how much of ValorBC is removed before the ICMS is computed,
    ''' and it is stored unchanged in 20_pRedBC.
    ''' </summary>
    Private _pRedBC As String
    Public Property pRedBC() As String
        Get
            Return _pRedBC
        End Get
        Set(ByVal Value As String)
            _pRedBC = Value
        End Set
    End Property

    Private _vBC As String
    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(ByVal Value As String)
            _vBC = Value
        End Set
    End Property

    Private _pICMS As String
    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(ByVal Value As String)
            _pICMS = Value
        End Set
    End Property

    ''' <summary>
    ''' GravaImposto replaces this with the amount computed from the reduced base, so any value set
    ''' beforehand is not saved.
    ''' </summary>
    Private _vICMS As String
    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(ByVal Value As String)
            _vICMS = Value
        End Set
    End Property
   
    Private _vICMSDeson As String
    Public Property vICMSDeson() As String
        Get
            Return _vICMSDeson
        End Get
        Set(ByVal Value As String)
            _vICMSDeson = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the first two characters reach 20_motDesICMS.
    ''' </summary>
    Private _motDesICMS As String
    Public Property motDesICMS() As String
        Get
            Return _motDesICMS
        End Get
        Set(ByVal Value As String)
            _motDesICMS = Value
        End Set
    End Property


    Public Sub GravaImposto()
        Try
            Dim rowpis As New DataTable
            Dim v_resid As Double
            v_resid = 0

            ' Holds the amount cut from the base, which is later stored in 20_vICMSDeson.
            Dim v_valoricms As Decimal = 0


            v_valoricms = CalculaPorcentagemValorReal(_valorBC, _pRedBC)
            ' The reduced base replaces the field itself, and both the ICMS step and the vBC
            ' column then use it. For example, a base of 100 with a reduction amount of 40 leaves
            ' 60.
            _valorBC = _valorBC - v_valoricms

            ' ICMS on the reduced base. The field is a String, so the result is stored as text,
            ' and FormataMoedaMysql later receives that text.
            _vICMS = CalculaPorcentagemValorReal(_valorBC, _pICMS)

            ' Finds the non-deleted row for this store, control number and product. If several
            ' match, the first id returned is used, since the query has no ordering.
            rowpis = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If rowpis.Rows.Count > 0 Then
                v_resid = rowpis.Rows(0)("id")
            Else

                ' Creates a row with only the key columns plus the cash-register and operator
                ' values from module-level state; the tax columns wait for the update below.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                rowpis = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If rowpis.Rows.Count > 0 Then
                    v_resid = rowpis.Rows(0)("id")
                Else


                    ' Reached only when the row just inserted cannot be read back, which stops the
                    ' method before the update.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")

                End If

            End If


            ' Writes the reduced base to vBC and the same ICMS amount to both 20_vICMS and
            ' valor_icms, so those two columns hold equal values for this item.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set " & _
                                         "datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                                         "data_base='" & FormataDataMysql(_dataEmissao) & "'," & _
                                         "numero_orcamento='" & _numeroOrcamento & "'," & _
                                         "codigo_produto='" & _codigoProduto & "'," & _
                                         "descricao='" & MySqlHelper.EscapeString(If(_descricaoProduto, "")) & "'," & _
                                         "20_orig='" & MySqlHelper.EscapeString(If(_orig, "")) & "'," & _
                                         "20_CST='" & MySqlHelper.EscapeString(If(_CST, "")) & "'," & _
                                         "grupo_icms='" & MySqlHelper.EscapeString(If(_grupoIcms, "")) & "'," & _
                                         "20_pICMS='" & FormataMoedaMysql(_pICMS) & "'," & _
                                         "20_pRedBC='" & FormataMoedaMysql(_pRedBC) & "'," & _
                                         "20_vICMS='" & FormataMoedaMysql(_vICMS) & "'," & _
                                         "vBC='" & FormataMoedaMysql(_valorBC) & "'," & _
                                         "valor_icms='" & FormataMoedaMysql(_vICMS) & "'," & _
                                         "20_vICMSDeson='" & FormataMoedaMysql(v_valoricms) & "'," & _
                                         "20_motDesICMS='" & MySqlHelper.EscapeString(If(Mid(_motDesICMS, 1, 2), "")) & "' " & _
                                         "where id='" & v_resid & "'")


        Catch ex As Exception
            ' Any failure reaches the caller as a new plain Exception that carries only the
            ' original message.
            Throw New Exception(ex.Message)
        End Try


    End Sub


End Class
