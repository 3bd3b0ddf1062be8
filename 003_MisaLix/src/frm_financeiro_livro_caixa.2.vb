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
            ' CDate parses this string with the current culture's date order. The "01" is the day
            ' part only where dates are read day first.
            dtpInicio.EditValue = CDate("01/" & DateTime.Now.Month & "/" & DateTime.Now.Year)
            ' The date has no time part, like the start date above, so both ends of the range fall
            ' on midnight.
            dtpFinal.EditValue = DateTime.Now.Date

        Catch ex As Exception
            ' The error is logged and not rethrown, so the form still opens. If the start date
            ' fails to parse, neither date editor is set.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
