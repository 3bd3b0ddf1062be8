''' <summary>
''' A customer of the maker's back office: the registration of gw_clientes with the maintenance
''' contract kept for it (gw_sistema_manutencao): values, due day and dates.
''' </summary>
Public Class cls_gw_sistema_cliente
    Inherits cls_cadastro_cliente

    Public Property CodigoCliente As Double
    Public Property DatasCliente As New cls_gw_sistema_datas
    Public Property ValoresCliente As New cls_gw_sistema_valores
    Public Property Fantasia As String
    Public Property Razao As String
    Public Property NomeConsultor As String
    Public Property StatusCliente As String

    ''' <summary>
    ''' Loads the customer's maintenance contract (names, consultant, reseller, status, values, dates);
    ''' False when it has none.
    ''' </summary>
    Public Function ConsultaCliente() As Boolean
        Try
            Dim contrato As DataTable = ConsultaMysqlParametros("select * from gw_sistema_manutencao where excluido=0 and codigo_cliente=@p0 order by id desc limit 1", CodigoCliente)
            If contrato.Rows.Count = 0 Then Return False
            With contrato.Rows(0)
                Fantasia = .Item("fantasia").ToString
                Razao = .Item("razao").ToString
                NomeConsultor = .Item("nome_consultor").ToString
                FantasiaRevenda = .Item("fantasia_revenda").ToString
                StatusCliente = If(.Item("desativado").ToString = "1", "DESATIVADO", "ATIVO")
                ValoresCliente.ValorManutencao = If(IsNumeric(.Item("valor")), CDbl(.Item("valor")), 0)
                ValoresCliente.ValorAdicional = If(IsNumeric(.Item("adicional")), CDbl(.Item("adicional")), 0)
                ValoresCliente.NumeroParcela = Val(.Item("parcela").ToString)
                DatasCliente.DiaVencimento = Val(.Item("dia_vencimento").ToString)
                If IsDate(.Item("vencimento_portal")) Then DatasCliente.VencimentoPortal = CDate(.Item("vencimento_portal"))
                If IsDate(.Item("data_geracao")) Then DatasCliente.DataGeracao = CDate(.Item("data_geracao"))
                If IsDate(.Item("data_vencimento")) Then DatasCliente.VencimentoCobranca = CDate(.Item("data_vencimento"))
            End With
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function VerificaClienteComManutencao() As Boolean
        Try
            Return ConsultaMysqlParametros("select id from gw_sistema_manutencao where codigo_cliente=@p0", CodigoCliente).Rows.Count > 0
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True, with the contract loaded, when the customer's maintenance is billed as MS (gw_ms_manutencao).
    ''' </summary>
    Public Function ConsultaClienteManutencaoMS() As Boolean
        Try
            If ConsultaMysqlParametros("select id from gw_ms_manutencao where codigo_cliente=@p0", CodigoCliente).Rows.Count = 0 Then Return False
            Return ConsultaCliente()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
