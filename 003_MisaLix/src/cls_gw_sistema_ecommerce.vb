''' <summary>
''' A customer's e-commerce account on the maker's portal: the fee, the limit and the due day. The
''' portal is reached only through the licence manager, which must accept the customer first.
''' </summary>
Public Class cls_gw_sistema_ecommerce
    Public Property IdLojaCadastro As String
    Public Property CodigoCliente As Double
    Public Property TaxaCobranca As Double
    Public Property ValorLimite As Double
    Public Property DiaVencimento As Integer
    Public Property Limite As Boolean

    Public Sub GravaCliente()
        If Not gestorLicenca.ConsultaCliente(CLng(CodigoCliente), False) Then Throw New Exception("Cliente não liberado pelo gestor de licenças,operação cancelada!")
    End Sub

    Public Sub GravaDadosPortal()
        If Not gestorLicenca.GravarDadosGestorLicenca(gestorLicenca.ObterDadosGestorLicenca(CLng(CodigoCliente))) Then Throw New Exception("Não foi possível gravar os dados no portal,operação cancelada!")
    End Sub
End Class
