Namespace dtFornecedoresNewTableAdapters

    ''' <summary>
    ''' Fills the suppliers table of dtFornecedoresNew from gw_fornecedores of the store in use, those
    ''' whose excluido is Excluido.
    ''' </summary>
    Public Class gw_fornecedoresTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
        Public Property Excluido As String = "0"

        Public Function Fill(ByVal dataTable As dtFornecedoresNew.gw_fornecedoresDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim dados As DataTable = ConsultaMysqlParametros("select * from gw_fornecedores where excluido=@p0 and idloja=@p1 order by codigo", Excluido, mdllicenca.Idloja)
            dataTable.BeginLoadData()
            For Each linha As DataRow In dados.Rows
                Dim nova As DataRow = dataTable.NewRow()
                For Each coluna As DataColumn In dataTable.Columns
                    If dados.Columns.Contains(coluna.ColumnName) Then nova(coluna.ColumnName) = linha(coluna.ColumnName)
                Next
                dataTable.Rows.Add(nova)
            Next
            dataTable.EndLoadData()
            Return dados.Rows.Count
        End Function
    End Class

End Namespace
