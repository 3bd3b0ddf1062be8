''' <summary>
''' Before each detail band prints, shows lblQtdEstAnt only when the report's Reimpressao parameter
''' is True.
''' </summary>
Public Class relatorio_solicitacao_compras_itens

    Private Sub Detail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Both branches assign Visible, so each print sets the label afresh.
        If Parameters("Reimpressao").Value = True Then
            lblQtdEstAnt.Visible = True
        Else
            lblQtdEstAnt.Visible = False
        End If
    End Sub
End Class
