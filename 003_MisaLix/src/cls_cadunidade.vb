''' <summary>
''' The units of gw_estoque_unidade that are not deleted, for the store in idLojaCadastro.
''' </summary>
Public Class cls_cadunidade
    Public Property idLojaCadastro As String

    Function CarregaUnidadeVenda() As DataTable
        Try
            Return ConsultaMysqlParametros("select id,unidade,descricao,tipo_qtd from gw_estoque_unidade where excluido=0 and idloja=@p0 order by unidade asc", idLojaCadastro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the combo's list with the store's units; the typed text stays as it is.
    ''' </summary>
    Sub CarregaUnidadeCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim dt As DataTable = CarregaUnidadeVenda()
            combo.Properties.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                combo.Properties.Items.Add(dt.Rows(i).Item("unidade"))
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
