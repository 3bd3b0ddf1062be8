' Loads every order into the all-orders grid through a delivery-orders object, then releases that
' object.
Imports DevExpress.XtraEditors

Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CarregaInformacoesPedidosTodos()
        Try
            If IsNothing(delivery) Then delivery = New cls_delivery_pedidos
            Try
                grdControlPedidosTodos.DataSource = delivery.cArregaInformacoesPedidosGrid

                grdViewPedidosTodos.BestFitColumns()
            Catch ex As Exception
                ' Load or column-fit errors show a message and are not rethrown, so the object is
                ' still released afterwards.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
            ' Cleared after each load, so the next call creates a new object.
            delivery = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
