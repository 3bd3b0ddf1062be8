''' <summary>
''' Defines plain data classes made only of string properties with no behavior. identificacao
''' combines one cls_api_mobile, one cls_api_empresa and a list of cls_api_lojas into a single
''' object.
''' </summary>
Public Class cls_api_empresa
    Property idloja As String
    Property codigo_operador As String
    Property nome_operador As String
    Property cnpj As String
    Property fantasia As String
    Property razao As String
    Property contato As String
    Property telefone As String
    Property email As String


End Class


Public Class cls_api_lojas
    Property idloja As String
    Property idloja_empresa As String
    Property codigo_operador As String
    Property nome_operador As String
    Property fantasia As String
    Property razao As String
    Property chave As String
End Class

Public Class cls_api_mobile
    Property solicitacao As String
    Property idloja_empresa As String
    ''' <summary>
    ''' This lojas is a single String, unlike identificacao.lojas, which is a list of cls_api_lojas
    ''' objects.
    ''' </summary>
    Property lojas As String
    Property codigo_operador As String
    Property nome_operador As String
End Class

''' <summary>
''' These are public fields, not properties. Each one is created along with the instance, so none
''' starts as Nothing, and the list starts empty.
''' </summary>
Public Class identificacao
    Public bt As New cls_api_mobile
    Public empresa As New cls_api_empresa
    Public lojas As New List(Of cls_api_lojas)
End Class
