Imports DevExpress.XtraEditors

''' <summary>
''' The e-commerce view of one product of the store: the code the product search puts in txtCodigo,
''' its description and whether it is in the virtual store (gw_produto.loja_virtual).
''' </summary>
Public Class frm_gw_controle_ecommerce
    Inherits XtraForm

    Friend WithEvents txtCodigo As New TextEdit With {.Location = New Point(12, 28), .Width = 100}
    Friend lblDescricao As New LabelControl With {.Location = New Point(124, 31), .AutoSizeMode = LabelAutoSizeMode.None, .Width = 360}

    Public Sub New()
        Text = "Gestor Ecommerce"
        Controls.Add(New LabelControl With {.Text = "Código do Produto", .Location = New Point(12, 10)})
        Controls.Add(txtCodigo)
        Controls.Add(lblDescricao)
        Size = New Size(520, 110)
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        Try
            Dim produto As DataTable = ConsultaMysqlParametros("select descricao,loja_virtual from gw_produto where excluido=0 and idloja=@p0 and codigo=@p1", Idloja, txtCodigo.Text)
            lblDescricao.Text = If(produto.Rows.Count = 0, "", produto.Rows(0)("descricao").ToString & IIf(produto.Rows(0)("loja_virtual").ToString = "1", " (LOJA VIRTUAL)", ""))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
End Class
