''' <summary>
''' The contacts of one bank account in the banks report: the contact layout of the couriers' report.
''' </summary>
Public Class rpt_bancos_contato
    Inherits rpt_CadEntregadores_Item
End Class
