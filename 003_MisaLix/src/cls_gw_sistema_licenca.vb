''' <summary>
''' Classe que contem as variaveis e manipulaçoes para consulta de licença
''' </summary>
Public Class cls_gw_sistema_licenca
#Region "variaveis"
    ''' <summary>
    ''' PcNumero is kept apart from NumeroPc (_numeroPc); GravaDataEmulador filters by _numeroPc, so
    ''' setting PcNumero alone does not choose the machine it updates.
    ''' </summary>
    Private _pcNumero As Double
    ''' <summary>
    ''' The Boolean module flags and Double quantities below are only stored and read back;
    ''' ConsultaLicenca reports modules through _dtDadosLicenca and assigns none of these fields.
    ''' </summary>
    Private _moduloMesa As Boolean
    Private _moduloCartao As Boolean
    Private _moduloDelivery As Boolean
    Private _moduloBalcao As Boolean
    Private _moduloMicroTerminal As Boolean
    ''' <summary>
    ''' Quantities are Doubles, so fractional or negative values are accepted; nothing in this class
    ''' checks them.
    ''' </summary>
    Private _qtdMicroTerminal As Double
    Private _moduloTablet As Boolean
    Private _qtdTablet As Double
    Private _moduloBackOfficeLight As Boolean
    Private _moduloBackOfficeFull As Boolean
    Private _moduloOrcamento As Boolean
    Private _moduloSuporte As Boolean
    Private _moduloReserva As Boolean
    Private _moduloMultEmpresa As Boolean
    Private _qtdMultEmpresa As Double
    Private _moduloMesaLancamento As Boolean
    Private _moduloCartaoLancamento As Boolean
    Private _moduloDeliveryLancamento As Boolean
    Private _moduloConsultaPreco As Boolean
    Private _qtdConsultaPreco As Double
    Private _codigoPortal As String
    Private _usuarioPortal As String
    Private _senhaPortal As String
    ''' <summary>
    ''' ConsultaLicenca fills this from the first matching row; CarregaChaveSistema reads the same
    ''' column but only returns it, leaving this field as it was.
    ''' </summary>
    Private _chaveSistema As String
    Private _moduloGwFast As Boolean
    Private _qtdGwFast As Double
    Private _moduloBilheteiro As Boolean
    ''' <summary>
    ''' Every query in the class filters on this value, which is written into the SQL text through
    ''' its string form, so 125 becomes codigo_cliente='125'. Only ConsultaLicenca rejects zero or
    ''' negative values; the other methods query with whatever is set, including the default 0.
    ''' </summary>
    Private _codigoCliente As Double
    ''' <summary>
    ''' Nothing until ConsultaLicenca succeeds; each successful call replaces it with a new table
    ''' holding one row per licence record of the client.
    ''' </summary>
    Private _dtDadosLicenca As DataTable
    ''' <summary>
    ''' Taken from the first returned row only, even when the client has records for several
    ''' machines.
    ''' </summary>
    Private _vencimentoLicenca As Date
    ''' <summary>
    ''' Only GravaDataEmulador reads this; it stays at Date.MinValue unless a caller sets
    ''' DataEmulador first.
    ''' </summary>
    Private _dataEmulador As Date
    Private _numeroPc As Double
    ''' <summary>
    ''' Decimal here but Double in cls_gw_sistema_valores; ConsultaManutencaoGw fills it and leaves
    ''' the previous value when no maintenance row exists.
    ''' </summary>
    Private _valorManutencao As Decimal
#End Region
#Region "propriedades"
    Public Property ValorManutencao() As Decimal
        Get
            Return Me._valorManutencao
        End Get
        Set(ByVal value As Decimal)
            Me._valorManutencao = value
        End Set
    End Property
    Public Property NumeroPc() As Double
        Get
            Return Me._numeroPc
        End Get
        Set(ByVal value As Double)
            Me._numeroPc = value
        End Set
    End Property
    Public Property DataEmulador() As Date
        Get
            Return Me._dataEmulador
        End Get
        Set(ByVal value As Date)
            Me._dataEmulador = value
        End Set
    End Property
    Public Property VencimentoLicenca() As Date
        Get
            Return Me._vencimentoLicenca
        End Get
        Set(ByVal value As Date)
            Me._vencimentoLicenca = value
        End Set
    End Property
    Public Property DtDadosLicenca() As DataTable
        Get
            Return Me._dtDadosLicenca
        End Get
        Set(ByVal value As DataTable)
            Me._dtDadosLicenca = value
        End Set
    End Property
    Public Property CodigoCliente() As Double
        Get
            Return Me._codigoCliente
        End Get
        Set(ByVal value As Double)
            Me._codigoCliente = value
        End Set
    End Property
    Public Property ModuloBilheteiro() As Boolean
        Get
            Return Me._moduloBilheteiro
        End Get
        Set(ByVal value As Boolean)
            Me._moduloBilheteiro = value
        End Set
    End Property

    Public Property QtdGwFast() As Double
        Get
            Return Me._qtdGwFast
        End Get
        Set(ByVal value As Double)
            Me._qtdGwFast = value
        End Set
    End Property
    Public Property ModuloGwFast() As Boolean
        Get
            Return Me._moduloGwFast
        End Get
        Set(ByVal value As Boolean)
            Me._moduloGwFast = value
        End Set
    End Property
    Public Property ChaveSistema() As String
        Get
            Return Me._chaveSistema
        End Get
        Set(ByVal value As String)
            Me._chaveSistema = value
        End Set
    End Property
    Public Property SenhaPortal() As String
        Get
            Return Me._senhaPortal
        End Get
        Set(ByVal value As String)
            Me._senhaPortal = value
        End Set
    End Property
    Public Property UsuarioPortal() As String
        Get
            Return Me._usuarioPortal
        End Get
        Set(ByVal value As String)
            Me._usuarioPortal = value
        End Set
    End Property
    Public Property CodigoPortal() As String
        Get
            Return Me._codigoPortal
        End Get
        Set(ByVal value As String)
            Me._codigoPortal = value
        End Set
    End Property
    Public Property QtdConsultaPreco() As Double
        Get
            Return Me._qtdConsultaPreco
        End Get
        Set(ByVal value As Double)
            Me._qtdConsultaPreco = value
        End Set
    End Property
    Public Property ModuloConsultaPreco() As Boolean
        Get
            Return Me._moduloConsultaPreco
        End Get
        Set(ByVal value As Boolean)
            Me._moduloConsultaPreco = value
        End Set
    End Property
    Public Property ModuloDeliveryLancamento() As Boolean
        Get
            Return Me._moduloDeliveryLancamento
        End Get
        Set(ByVal value As Boolean)
            Me._moduloDeliveryLancamento = value
        End Set
    End Property
    Public Property ModuloCartaoLancamento() As Boolean
        Get
            Return Me._moduloCartaoLancamento
        End Get
        Set(ByVal value As Boolean)
            Me._moduloCartaoLancamento = value
        End Set
    End Property
    Public Property ModuloMesaLancamento() As Boolean
        Get
            Return Me._moduloMesaLancamento
        End Get
        Set(ByVal value As Boolean)
            Me._moduloMesaLancamento = value
        End Set
    End Property
    Public Property QtdMultEmpresa() As Double
        Get
            Return Me._qtdMultEmpresa
        End Get
        Set(ByVal value As Double)
            Me._qtdMultEmpresa = value
        End Set
    End Property
    Public Property ModuloMultEmpresa() As Boolean
        Get
            Return Me._moduloMultEmpresa
        End Get
        Set(ByVal value As Boolean)
            Me._moduloMultEmpresa = value
        End Set
    End Property
    Public Property ModuloReserva() As Boolean
        Get
            Return Me._moduloReserva
        End Get
        Set(ByVal value As Boolean)
            Me._moduloReserva = value
        End Set
    End Property
    Public Property ModuloSuporte() As Boolean
        Get
            Return Me._moduloSuporte
        End Get
        Set(ByVal value As Boolean)
            Me._moduloSuporte = value
        End Set
    End Property
    Public Property ModuloOrcamento() As Boolean
        Get
            Return Me._moduloOrcamento
        End Get
        Set(ByVal value As Boolean)
            Me._moduloOrcamento = value
        End Set
    End Property
    Public Property ModuloBackOfficeFull() As Boolean
        Get
            Return Me._moduloBackOfficeFull
        End Get
        Set(ByVal value As Boolean)
            Me._moduloBackOfficeFull = value
        End Set
    End Property
    Public Property ModuloBackOfficeLight() As Boolean
        Get
            Return Me._moduloBackOfficeLight
        End Get
        Set(ByVal value As Boolean)
            Me._moduloBackOfficeLight = value
        End Set
    End Property
    Public Property QtdTablet() As Double
        Get
            Return Me._qtdTablet
        End Get
        Set(ByVal value As Double)
            Me._qtdTablet = value
        End Set
    End Property
    Public Property ModuloTablet() As Boolean
        Get
            Return Me._moduloTablet
        End Get
        Set(ByVal value As Boolean)
            Me._moduloTablet = value
        End Set
    End Property
    Public Property QtdMicroTerminal() As Double
        Get
            Return Me._qtdMicroTerminal
        End Get
        Set(ByVal value As Double)
            Me._qtdMicroTerminal = value
        End Set
    End Property
    Public Property ModuloMicroTerminal() As Boolean
        Get
            Return Me._moduloMicroTerminal
        End Get
        Set(ByVal value As Boolean)
            Me._moduloMicroTerminal = value
        End Set
    End Property
    Public Property ModuloBalcao() As Boolean
        Get
            Return Me._moduloBalcao
        End Get
        Set(ByVal value As Boolean)
            Me._moduloBalcao = value
        End Set
    End Property
    Public Property ModuloDelivery() As Boolean
        Get
            Return Me._moduloDelivery
        End Get
        Set(ByVal value As Boolean)
            Me._moduloDelivery = value
        End Set
    End Property
    Public Property ModuloCartao() As Boolean
        Get
            Return Me._moduloCartao
        End Get
        Set(ByVal value As Boolean)
            Me._moduloCartao = value
        End Set
    End Property
    Public Property ModuloMesa() As Boolean
        Get
            Return Me._moduloMesa
        End Get
        Set(ByVal value As Boolean)
            Me._moduloMesa = value
        End Set
    End Property
    Public Property PcNumero() As Double
        Get
            Return Me._pcNumero
        End Get
        Set(ByVal value As Double)
            Me._pcNumero = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Loads every licence record of _codigoCliente and turns each one into a display row of
    ''' SIM/NÃO or quantity text, then publishes the rows in _dtDadosLicenca together with the key
    ''' and expiry of the first record. CodigoCliente must be set beforehand; any failure, including
    ''' a client with no records, surfaces as an Exception that carries only the message.
    ''' </summary>
    Public Sub ConsultaLicenca()
        Try
            ' The default 0 also fails this check, so an instance whose CodigoCliente was never
            ' set throws before touching the database.
            If Me._codigoCliente <= 0 Then
                Throw New Exception("Necessário informar o código do cliente,operação cancelada!")
            End If
            ' This empty table is discarded when the query result is assigned below.
            Dim dtbDados As New DataTable
            Dim dtbTratamento As New DataTable
            'CARREGA O DATATABLE DE TRATAMENTO DE DADOS
            With dtbTratamento
                ' Rows.Add fills columns by position, so this column order must stay in step with
                ' the argument order in the loop; adding or moving a column here without changing
                ' the loop shifts every value after it. Only Pc is numeric, and the rest hold text
                ' such as SIM, NÃO or a quantity.
                .Columns.Add("Pc", GetType(Double))
                .Columns.Add("Back Office Light", GetType(String))
                .Columns.Add("Back Office Completo", GetType(String))
                .Columns.Add("Mesa", GetType(String))
                .Columns.Add("Mesa Lançamento", GetType(String))
                .Columns.Add("Cartão", GetType(String))
                .Columns.Add("Cartão Lançamento", GetType(String))
                .Columns.Add("Delivery", GetType(String))
                .Columns.Add("Delivery Lançamento", GetType(String))
                .Columns.Add("Balcão", GetType(String))
                .Columns.Add("Mult-Empresa", GetType(String))
                .Columns.Add("Tablet", GetType(String))
                .Columns.Add("GwFast", GetType(String))
                .Columns.Add("Micro Terminal", GetType(String))
                .Columns.Add("Consulta Preço", GetType(String))
                .Columns.Add("Orçamento", GetType(String))
                ' This column is filled from gw_mod_suporte, not from a column named after it.
                .Columns.Add("Prestação de Serviço", GetType(String))
                .Columns.Add("Controle de Reserva", GetType(String))
                .Columns.Add("Bilheteiro", GetType(String))
            End With
            'REALIZA A PESQUISA DE DADOS DA LICENÇA
            dtbDados = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_sistema_licenca where codigo_cliente='" & _codigoCliente & "'")
            ' With no rows, the throw below is caught by this method's own handler and rethrown,
            ' and _chaveSistema, _vencimentoLicenca and _dtDadosLicenca keep their earlier values.
            If dtbDados.Rows.Count > 0 Then
                'ATRIBUI O CODIGO DA CHAVE
                Me._chaveSistema = dtbDados.Rows(0)("chave_sistema")
                'ATRIBUI A DATA DO VENCIMENTO
                Me._vencimentoLicenca = dtbDados.Rows(0)("vencimento")
                ' Flag columns compare the stored value with "1": a value of "1" gives SIM and
                ' anything else gives NÃO. Quantity columns go through CDbl and show the number
                ' when it is above zero, so gw_qtd_tablet = 3 yields 3 while 0 yields NÃO; a NULL
                ' quantity makes CDbl throw, which ends the whole call.
                For i As Integer = 0 To dtbDados.Rows.Count - 1
                    'VERIFICA AS CONFIGURAÇÕES DO SISTEMA
                    dtbTratamento.Rows.Add(dtbDados.Rows(i)("pc"),
                                           IIf(dtbDados.Rows(i)("pc") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_gestofull") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_mesa") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_mesalancamento") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_cartao") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_cartaolancamento") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_delivery") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_deliverylancamento") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_balcao") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_multempresa") = "1", "SIM", "NÃO"),
                                           IIf(CDbl(dtbDados.Rows(i)("gw_qtd_tablet")) > 0, dtbDados.Rows(i)("gw_qtd_tablet"), "NÃO"),
                                           IIf(CDbl(dtbDados.Rows(i)("gw_qtd_gwfast")) > 0, dtbDados.Rows(i)("gw_qtd_gwfast"), "NÃO"),
                                           IIf(CDbl(dtbDados.Rows(i)("gw_qtd_mt")) > 0, dtbDados.Rows(i)("gw_qtd_mt"), "NÃO"),
                                           IIf(CDbl(dtbDados.Rows(i)("gw_qtd_consultapreco")) > 0, dtbDados.Rows(i)("gw_qtd_consultapreco"), "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_orcamento") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_suporte") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_reserva") = "1", "SIM", "NÃO"),
                                           IIf(dtbDados.Rows(i)("gw_mod_bilheteiro") = "1", "SIM", "NÃO"))
                Next
            Else
                Throw New Exception("Dados da licença não localizados,operação cancelada!")
            End If
            ' Assigned only after every row has been converted, so an exception inside the loop
            ' leaves the previous table in place rather than a partial one.
            Me._dtDadosLicenca = dtbTratamento
        Catch ex As Exception
            ' Wrapping only ex.Message drops the original exception type, inner details and stack
            ' trace; callers can only match on the message text.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes DataEmulador to the excluido=0 record matching both CodigoCliente and NumeroPc, so
    ''' both must be set first. The result is not inspected: if no record matches, nothing changes
    ''' and no error is raised.
    ''' </summary>
    Public Sub GravaDataEmulador()
        Try
            ' MdlFuncoesGerais.FormataDataMysql turns the date into text before it is quoted; the
            ' update reaches every excluido=0 record that shares the same client and machine
            ' number.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set data_emulador='" & MdlFuncoesGerais.FormataDataMysql(Me._dataEmulador) & "' where codigo_cliente='" & Me._codigoCliente & "' and pc='" & Me._numeroPc & "' and excluido=0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the key of the first record for CodigoCliente, or an empty string when there is
    ''' none, without storing it in ChaveSistema. Unlike the other queries there is no excluido
    ''' filter, so a record with any excluido value can supply the key.
    ''' </summary>
    Public Function CarregaChaveSistema() As String
        Try
            Dim dtbDados As New DataTable
            dtbDados = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select chave_sistema from gw_sistema_licenca where codigo_cliente='" & Me._codigoCliente & "'")
            If dtbDados.Rows.Count > 0 Then
                Return dtbDados.Rows(0)("chave_sistema")
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reports whether an excluido=0 maintenance record exists for CodigoCliente and, when one
    ''' does, copies the first record's valor into ValorManutencao; when it returns False, the
    ''' property keeps its earlier value.
    ''' </summary>
    Public Function ConsultaManutencaoGw() As Boolean
        Try
            Dim dtbDados As New DataTable
            dtbDados = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_sistema_manutencao where excluido=0 and codigo_cliente='" & Me._codigoCliente & "'")
            If dtbDados.Rows.Count > 0 Then
                ' Only the first row is used when the client has several matching records, and the
                ' value is converted implicitly to Decimal.
                Me._valorManutencao = dtbDados.Rows(0)("valor")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
