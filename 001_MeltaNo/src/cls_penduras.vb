' Holds the details of a paid customer record as plain strings and saves them as one row in the
' MySQL table gw_penduras_pagas. A caller fills the properties first and then calls
' GravarPenduraPaga. That method combines the stored fields with values that come from outside the
' class: the cash register number, the store id, the opening operator and the movement date. Text
' fields are escaped through Esc, while the date and the amount go through their own MySQL
' formatting helpers.
Imports MySql.Data.MySqlClient

Public Class cls_penduras
    Private _codigoCliente As String
    Private _nomeCliente As String
    Private _sobreNome As String
    Private _telefone As String
    Private _periodo As String
    Private _modulo As String
    Private _numeroFechamentoPendurado As String
    Private _numeroFechamentoPago As String
    Private _cupom As String
    Private _numeroPedidoPendurado As String
    Private _numeroPedidoPago As String
    ''' <summary>
    ''' Stored as text and only turned into a MySQL money value by FormataMoedaMysql when the row is
    ''' written.
    ''' </summary>
    Private _valorPago As String
    ''' <summary>
    ''' Passed through FormataDataMysql instead of Esc, so it must hold a date in a form that
    ''' function accepts.
    ''' </summary>
    Private _dataBasePendura As String

    Property DataBasePendura() As String
        Get
            Return _dataBasePendura
        End Get
        Set(ByVal value As String)
            _dataBasePendura = value
        End Set
    End Property

    Property ValorPago() As String
        Get
            Return _valorPago
        End Get
        Set(ByVal value As String)
            _valorPago = value
        End Set
    End Property

    Property NumeroPedidoPago() As String
        Get
            Return _numeroPedidoPago
        End Get
        Set(ByVal value As String)
            _numeroPedidoPago = value
        End Set
    End Property

    Property NumeroPedidoPendurado() As String
        Get
            Return _numeroPedidoPendurado
        End Get
        Set(ByVal value As String)
            _numeroPedidoPendurado = value
        End Set
    End Property

    Property Cupom() As String
        Get
            Return _cupom
        End Get
        Set(ByVal value As String)
            _cupom = value
        End Set
    End Property

    Property NumeroFechamentoPago() As String
        Get
            Return _numeroFechamentoPago
        End Get
        Set(ByVal value As String)
            _numeroFechamentoPago = value
        End Set
    End Property

    Property NumeroFechamentoPendurado() As String
        Get
            Return _numeroFechamentoPendurado
        End Get
        Set(ByVal value As String)
            _numeroFechamentoPendurado = value
        End Set
    End Property

    Property Modulo() As String
        Get
            Return _modulo
        End Get
        Set(ByVal value As String)
            _modulo = value
        End Set
    End Property

    Property Periodo() As String
        Get
            Return _periodo
        End Get
        Set(ByVal value As String)
            _periodo = value
        End Set
    End Property

    Property Telefone() As String
        Get
            Return _telefone
        End Get
        Set(ByVal value As String)
            _telefone = value
        End Set
    End Property

    Property SobreNome() As String
        Get
            Return _sobreNome
        End Get
        Set(ByVal value As String)
            _sobreNome = value
        End Set
    End Property

    Property NomeCliente() As String
        Get
            Return _nomeCliente
        End Get
        Set(ByVal value As String)
            _nomeCliente = value
        End Set
    End Property

    Property CodigoCliente() As String
        Get
            Return _codigoCliente
        End Get
        Set(ByVal value As String)
            _codigoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string, so a property that was never set is saved as empty text
    ''' instead of raising an error. Any other value goes through CStr and then EscapeString, so it
    ''' can sit inside a single-quoted SQL literal; for example, O'Brien is escaped so that its
    ''' quote no longer ends the literal.
    ''' </summary>
    Private Shared Function Esc(ByVal valor As Object) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' Returns True when the insert finishes; the method never returns False, so any failure
    ''' reaches the caller as an exception.
    ''' </summary>
    Public Function GravarPenduraPaga() As Boolean
        Try
            ' The column list and the value list each have 19 entries and pair by position, so a
            ' column added, removed or moved in one list must change in the other too. Here
            ' datahora gets the current timestamp, data_pagamento gets the register's movement
            ' date, and data_base gets this record's own date.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_penduras_pagas (numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_pagamento,data_base,codigo_cliente,nome_cliente,sobrenome,telefone,periodo,modulo,numero_fechamento_pendurado,numero_fechamento_pago,cupom,numero_pedido_pendurado,numero_pedido_pago,valor_pago) " & _
                            "values ('" & Esc(NumeroCaixa) & "','" & Esc(Idloja) & "','" & Esc(CodigoUsuarioAbertura) & "','" & Esc(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & FormataDataMysql(_dataBasePendura) & "','" & Esc(_codigoCliente) & "','" & Esc(_nomeCliente) & "','" & Esc(_sobreNome) & "','" & Esc(_telefone) & "','" & Esc(_periodo) & "','" & Esc(_modulo) & "','" & Esc(_numeroFechamentoPendurado) & "','" & Esc(_numeroFechamentoPago) & "','" & Esc(_cupom) & "','" & Esc(_numeroPedidoPendurado) & "','" & Esc(_numeroPedidoPago) & "','" & FormataMoedaMysql(_valorPago) & "')", 1, 30, True)
            Return True
        Catch ex As Exception
            ' Only the message is carried into the new exception, so the caller sees a plain
            ' Exception without the original type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
