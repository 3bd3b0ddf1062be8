' Builds an XML entrega fragment holding the delivery address for an order, using two MySQL
' lookups. The first finds the order's codigo_cliente among non-deleted orders of the current
' store. The second reads that customer's address. If neither lookup finds a row, or any required
' address field is empty, an empty string is returned instead.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid

Partial Module mdl_sat

#Region "Xml"

    Public Function XmLocalEntregaDelivery(ByVal NumeroPedido As String) As String

        Try

            Dim _xmlEndereco As String = ""
            Dim tabela1 As New DataTable
            Dim tabelatemp As New DataTable
            ' If turns Nothing into an empty string before EscapeString escapes quotes in the
            ' order number.
            tabela1 = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente from gw_pedidodelivery_local where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & MySqlHelper.EscapeString(If(NumeroPedido, "")) & "'", 1)
            If tabela1.Rows.Count > 0 Then
                tabelatemp = RealizaConecaoMysqlDinamicaDataTable("select endereco,numero,complemento,bairro,cidade,uf from gw_clientes where id='" & tabela1.Rows(0).Item("codigo_cliente") & "'", 1)
                If tabelatemp.Rows.Count > 0 Then
                    ' Only complemento may be empty; the other five columns must all be non-empty
                    ' for a block to be built.
                    If tabelatemp.Rows(0).Item("endereco") <> "" And tabelatemp.Rows(0).Item("numero") <> "" And tabelatemp.Rows(0).Item("bairro") <> "" And tabelatemp.Rows(0).Item("cidade") <> "" And tabelatemp.Rows(0).Item("uf") <> "" Then
                        _xmlEndereco = "<entrega>" & vbNewLine
                        ' Mid keeps the first 60 characters before Escape runs, so escaping can
                        ' lengthen the output, e.g. "A&B" becomes "A&amp;B".
                        _xmlEndereco = _xmlEndereco & "<xLgr>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("endereco"), 1, 60)) & "</xLgr>" & vbNewLine
                        _xmlEndereco = _xmlEndereco & "<nro>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("numero"), 1, 60)) & "</nro>" & vbNewLine
                        ' xCpl is optional and written only when complemento has text.
                        If tabelatemp.Rows(0).Item("complemento").ToString() <> "" Then
                            _xmlEndereco = _xmlEndereco & "<xCpl>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("complemento"), 1, 60)) & "</xCpl>" & vbNewLine
                        End If
                        _xmlEndereco = _xmlEndereco & "<xBairro>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("bairro"), 1, 60)) & "</xBairro>" & vbNewLine
                        _xmlEndereco = _xmlEndereco & "<xMun>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("cidade"), 1, 60)) & "</xMun>" & vbNewLine
                        ' UF keeps two characters, so "SPX" becomes "SP".
                        _xmlEndereco = _xmlEndereco & "<UF>" & System.Security.SecurityElement.Escape(Mid(tabelatemp.Rows(0).Item("uf"), 1, 2)) & "</UF>" & vbNewLine
                        _xmlEndereco = _xmlEndereco & "</entrega>" & vbNewLine
                        Return _xmlEndereco
                    Else
                        Return ""
                    End If
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function
#End Region

End Module
