''' <summary>
''' Declares a class with no members; without an access modifier it is Friend, so only its own
''' assembly can see it.
''' </summary>
Class frm_financeiro_conciliacao

End Class
