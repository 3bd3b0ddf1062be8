Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors

Partial Public Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets the default search period from the first day of the current month to today. The screen
    ''' opens on this range.
    ''' </summary>
    Public Sub NovoForm()

        Try
            ' The start date is built from its year, month and day parts, so it does not depend on
            ' the current culture's date order.
            dtpInicio.EditValue = New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)
            ' The date has no time part, like the start date above, so both ends of the range fall
            ' on midnight.
            dtpFinal.EditValue = DateTime.Now.Date

        Catch ex As Exception
            ' The error is logged and not rethrown, so the form still opens. If setting the start
            ' date fails, neither date editor is set.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
