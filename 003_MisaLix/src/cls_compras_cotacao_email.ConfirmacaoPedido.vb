''' <summary>
''' What the order confirmation e-mail to a supplier carries: the stores whose orders go in it
''' ("code|code", empty for every store), subject, body, copies, and the sender that delivers it.
''' </summary>
Partial Public Class cls_compras_cotacao_email

    Public Property IdLojaSelecaoEmpresa As String = ""
    Public Property AssuntoEmail As String = ""
    Public Property CorpoEmail As String = ""
    ''' <summary>
    ''' Addresses that receive a copy, separated by ";".
    ''' </summary>
    Public Property CopiaEmail As String = ""
    Public Property EnviaEmail As New EnviaEmail

End Class
