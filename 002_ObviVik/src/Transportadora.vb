''' <summary>
''' This is a public field with no constructor, so modFrete holds the enum's zero value until set.
''' </summary>
Public Class Transportadora
    ''' <summary>
    ''' modFrete  - 0-Frete por conta do emitente (CIF) ou
    ''' 1-Frete por conta do destinatário/remetente(FOB) ou
    ''' 2-Sem Frete.
    ''' </summary>
    ''' <remarks></remarks>
    Public modFrete As Global.NFe.Classes.Informacoes.Transporte.modFrete
End Class
