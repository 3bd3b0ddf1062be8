''' <summary>
''' The contacts of one supplier in the suppliers report: the contact layout of the couriers' report.
''' </summary>
Public Class rpt_fornecedores_contatos_novo
    Inherits rpt_CadEntregadores_Item
End Class
