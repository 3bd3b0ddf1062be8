''' <summary>
''' Holds one supplier-quote line for a store: the product with its group, purchase unit, price and
''' quantity, and the supplier with its contact data, payment terms and delivery terms. It also
''' carries Integer status fields and e-mail settings. There are no methods; callers set and read
''' the properties, each of which reads or writes one private field with no validation. Four
''' properties (id, unitario, qtd and ult_preco) expose String over Double fields, so values pass
''' through a String–Double conversion on every set and get. The rest keep the field's own type.
''' </summary>
Public Class cls_compras_cotacao_fornecedores

    ''' <summary>
    ''' Codes and amounts are Double, flag-like fields are Integer and text is String. _datahora is
    ''' declared DateTime while its property uses Date, which in VB is the same type. Until a caller
    ''' assigns them, fields hold 0, Nothing or DateTime.MinValue.
    ''' </summary>
    Private _id As Double,
            _numero_caixa As Double,
            _idloja As Double,
            _excluido As Integer,
            _finalizado As Integer,
            _pendente As Integer,
            _datahora As DateTime,
            _data_base As Date,
            _codigo_operador As Double,
            _nome_operador As String,
            _codigo_produto As Double,
            _descricao_produto As String,
            _grupo As String,
            _subgrupo As String,
            _und_compra As String,
            _unitario As Double,
            _qtd As Double,
            _total As Double,
            _codigo_fornecedor As Double,
            _fantasia As String,
            _razao As String,
            _valor_minimo As Double,
            _diferenca As Double,
            _forma_pagamento As String,
            _dias_entrega As Double,
            _telefone As String,
            _contato As String,
            _email As String,
            _ult_preco As Double,
            _previsao As Date,
            _numero_pedido As Double,
            _fornecedor_finalizado As Integer,
            _gerenciador As Integer,
            _email_comprador As String,
            _habilitado_email As Integer,
            _assunto As String,
            _observacao As String,
            _envio_email As Integer,
            _observacao_fornecedor As String,
            _msg_gerenciador As Integer,
            _numero_cotacao_base As Double,
            _pedido_gerado As Integer,
            _obs_produto As String
    ''' <summary>
    ''' The getter returns CStr of the Double, so an id of 42 reads back as "42". The setter
    ''' converts the text implicitly, so text that is not a number raises InvalidCastException at
    ''' assignment, not later.
    ''' </summary>
    Public Property id() As String
        Get
            Return CStr(Me._id)
        End Get
        Set(ByVal value As String)
            ' The implicit String-to-Double conversion follows the current culture, so under a
            ' comma-decimal culture "1,5" is stored as 1.5.
            Me._id = value
        End Set
    End Property

    Public Property numero_caixa() As Double
        Get
            Return Me._numero_caixa
        End Get
        Set(ByVal value As Double)
            Me._numero_caixa = value
        End Set
    End Property

    Public Property idloja() As Double
        Get
            Return Me._idloja
        End Get
        Set(ByVal value As Double)
            Me._idloja = value
        End Set
    End Property

    Public Property excluido() As Integer
        Get
            Return Me._excluido
        End Get
        Set(ByVal value As Integer)
            Me._excluido = value
        End Set
    End Property

    Public Property finalizado() As Integer
        Get
            Return Me._finalizado
        End Get
        Set(ByVal value As Integer)
            Me._finalizado = value
        End Set
    End Property

    Public Property pendente() As Integer
        Get
            Return Me._pendente
        End Get
        Set(ByVal value As Integer)
            Me._pendente = value
        End Set
    End Property

    Public Property datahora() As Date
        Get
            Return Me._datahora
        End Get
        Set(ByVal value As Date)
            Me._datahora = value
        End Set
    End Property

    Public Property data_base() As Date
        Get
            Return Me._data_base
        End Get
        Set(ByVal value As Date)
            Me._data_base = value
        End Set
    End Property

    Public Property codigo_operador() As Double
        Get
            Return Me._codigo_operador
        End Get
        Set(ByVal value As Double)
            Me._codigo_operador = value
        End Set
    End Property

    Public Property nome_operador() As String
        Get
            Return Me._nome_operador
        End Get
        Set(ByVal value As String)
            Me._nome_operador = value
        End Set
    End Property

    Public Property codigo_produto() As Double
        Get
            Return Me._codigo_produto
        End Get
        Set(ByVal value As Double)
            Me._codigo_produto = value
        End Set
    End Property

    Public Property descricao_produto() As String
        Get
            Return Me._descricao_produto
        End Get
        Set(ByVal value As String)
            Me._descricao_produto = value
        End Set
    End Property

    Public Property grupo() As String
        Get
            Return Me._grupo
        End Get
        Set(ByVal value As String)
            Me._grupo = value
        End Set
    End Property

    Public Property subgrupo() As String
        Get
            Return Me._subgrupo
        End Get
        Set(ByVal value As String)
            Me._subgrupo = value
        End Set
    End Property

    Public Property und_compra() As String
        Get
            Return Me._und_compra
        End Get
        Set(ByVal value As String)
            Me._und_compra = value
        End Set
    End Property

    ''' <summary>
    ''' CStr formats with the current culture, so 12.5 reads back as "12,5" under a comma-decimal
    ''' culture and as "12.5" under an invariant one. Any code that parses this getter's result or
    ''' concatenates it into SQL receives that culture-specific text.
    ''' </summary>
    Public Property unitario() As String
        Get
            Return CStr(Me._unitario)
        End Get
        Set(ByVal value As String)
            ' Assigning text converts it to Double with the same rules as id, so a non-numeric
            ' price fails here.
            Me._unitario = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same String–Double conversion as unitario, and assigning an empty string raises
    ''' InvalidCastException rather than storing 0.
    ''' </summary>
    Public Property qtd() As String
        Get
            Return CStr(Me._qtd)
        End Get
        Set(ByVal value As String)
            Me._qtd = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Double that nothing here computes from unitario and qtd, so it holds only what a
    ''' caller assigns and may disagree with their product.
    ''' </summary>
    Public Property total() As Double
        Get
            Return Me._total
        End Get
        Set(ByVal value As Double)
            Me._total = value
        End Set
    End Property

    Public Property codigo_fornecedor() As Double
        Get
            Return Me._codigo_fornecedor
        End Get
        Set(ByVal value As Double)
            Me._codigo_fornecedor = value
        End Set
    End Property

    Public Property fantasia() As String
        Get
            Return Me._fantasia
        End Get
        Set(ByVal value As String)
            Me._fantasia = value
        End Set
    End Property

    Public Property razao() As String
        Get
            Return Me._razao
        End Get
        Set(ByVal value As String)
            Me._razao = value
        End Set
    End Property

    Public Property valor_minimo() As Double
        Get
            Return Me._valor_minimo
        End Get
        Set(ByVal value As Double)
            Me._valor_minimo = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here derives this from valor_minimo or total; it holds only the value a caller sets.
    ''' </summary>
    Public Property diferenca() As Double
        Get
            Return Me._diferenca
        End Get
        Set(ByVal value As Double)
            Me._diferenca = value
        End Set
    End Property

    Public Property forma_pagamento() As String
        Get
            Return Me._forma_pagamento
        End Get
        Set(ByVal value As String)
            Me._forma_pagamento = value
        End Set
    End Property

    Public Property dias_entrega() As Double
        Get
            Return Me._dias_entrega
        End Get
        Set(ByVal value As Double)
            Me._dias_entrega = value
        End Set
    End Property

    Public Property telefone() As String
        Get
            Return Me._telefone
        End Get
        Set(ByVal value As String)
            Me._telefone = value
        End Set
    End Property

    Public Property contato() As String
        Get
            Return Me._contato
        End Get
        Set(ByVal value As String)
            Me._contato = value
        End Set
    End Property

    Public Property email() As String
        Get
            Return Me._email
        End Get
        Set(ByVal value As String)
            Me._email = value
        End Set
    End Property

    ''' <summary>
    ''' Like unitario, this is a String over a Double, so a previous price of 7.25 reads back in the
    ''' current culture's format and a non-numeric assignment fails.
    ''' </summary>
    Public Property ult_preco() As String
        Get
            Return CStr(Me._ult_preco)
        End Get
        Set(ByVal value As String)
            Me._ult_preco = value
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so assigning Nothing stores DateTime.MinValue rather than leaving the
    ''' property empty; callers must treat that value as unset.
    ''' </summary>
    Public Property previsao() As Date
        Get
            Return Me._previsao
        End Get
        Set(ByVal value As Date)
            Me._previsao = value
        End Set
    End Property

    Public Property numero_pedido() As Double
        Get
            Return Me._numero_pedido
        End Get
        Set(ByVal value As Double)
            Me._numero_pedido = value
        End Set
    End Property

    Public Property fornecedor_finalizado() As Integer
        Get
            Return Me._fornecedor_finalizado
        End Get
        Set(ByVal value As Integer)
            Me._fornecedor_finalizado = value
        End Set
    End Property

    Public Property gerenciador() As Integer
        Get
            Return Me._gerenciador
        End Get
        Set(ByVal value As Integer)
            Me._gerenciador = value
        End Set
    End Property

    Public Property email_comprador() As String
        Get
            Return Me._email_comprador
        End Get
        Set(ByVal value As String)
            Me._email_comprador = value
        End Set
    End Property

    Public Property habilitado_email() As Integer
        Get
            Return Me._habilitado_email
        End Get
        Set(ByVal value As Integer)
            Me._habilitado_email = value
        End Set
    End Property

    Public Property assunto() As String
        Get
            Return Me._assunto
        End Get
        Set(ByVal value As String)
            Me._assunto = value
        End Set
    End Property

    Public Property observacao() As String
        Get
            Return Me._observacao
        End Get
        Set(ByVal value As String)
            Me._observacao = value
        End Set
    End Property

    Public Property envio_email() As Integer
        Get
            Return Me._envio_email
        End Get
        Set(ByVal value As Integer)
            Me._envio_email = value
        End Set
    End Property

    Public Property observacao_fornecedor() As String
        Get
            Return Me._observacao_fornecedor
        End Get
        Set(ByVal value As String)
            Me._observacao_fornecedor = value
        End Set
    End Property

    Public Property msg_gerenciador() As Integer
        Get
            Return Me._msg_gerenciador
        End Get
        Set(ByVal value As Integer)
            Me._msg_gerenciador = value
        End Set
    End Property

    Public Property numero_cotacao_base() As Double
        Get
            Return Me._numero_cotacao_base
        End Get
        Set(ByVal value As Double)
            Me._numero_cotacao_base = value
        End Set
    End Property

    Public Property pedido_gerado() As Integer
        Get
            Return Me._pedido_gerado
        End Get
        Set(ByVal value As Integer)
            Me._pedido_gerado = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as assigned, with no trimming, case change or escaping; any normalization is
    ''' up to the code that writes it to the database.
    ''' </summary>
    Public Property obs_produto() As String
        Get
            Return Me._obs_produto
        End Get
        Set(ByVal value As String)
            Me._obs_produto = value
        End Set
    End Property

End Class
