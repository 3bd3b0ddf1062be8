' Prepares the form for fresh input by calling LimparCampos, showing abaFichaTecnica, detaching
' the grid's data source and focusing txtCodigoProdutoFicha, with any exception passed to
' GravaErroGeral.
Partial Public Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Novo()

        Try
            Call LimparCampos()
            TabControlFichaTecnica.SelectedTabPage = abaFichaTecnica
            grdControlInsumoProdutoFichaTecnica.DataSource = Nothing
            txtCodigoProdutoFicha.Select()
        Catch ex As Exception

            Call GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)

        End Try
    End Sub
End Class
