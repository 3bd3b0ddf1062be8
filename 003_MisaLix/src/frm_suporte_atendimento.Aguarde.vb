Partial Public Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the wait cursor and holds the screen (aguardar) while a long call runs, or releases it.
    ''' </summary>
    Public Sub Wait(ByVal aguardar As Boolean)
        UseWaitCursor = aguardar
        Enabled = Not aguardar
        Application.DoEvents()
    End Sub

End Class
