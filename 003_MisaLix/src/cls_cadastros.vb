''' <summary>
''' Exposes two public fields, each created along with this object.
''' </summary>
Public Class cls_cadastros
    Public BancoCarteira As New cls_ponte_cadastro_carteira
    Public Produto As New cls_ponte_cadastro_produtos

End Class
