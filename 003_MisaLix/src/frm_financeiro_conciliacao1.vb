''' <summary>
''' Declares a Public class with no members, so other assemblies can see it.
''' </summary>
Public Class frm_financeiro_conciliacao1

End Class
