''' <summary>
''' The technical-sheet listing's filter: the sheets in force or the deleted ones.
''' </summary>
Public Class cls_relatorio_cadFichaTecnica

    Sub CarregaCombo(ByVal Combo As ComboBox)
        Try
            Combo.Items.Clear()
            Combo.Items.Add("ATIVO")
            Combo.Items.Add("EXCLUÍDO")
            Combo.Text = "ATIVO"
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

End Class
