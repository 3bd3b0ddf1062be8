' Handles leaving the sale receipt screen and opening a calculator from it. VoltaTela can first
' delete the order's temporary cash-detail rows through ExcluiLancamentoTemp, then empties
' DadosCartao and closes the form.
Imports DevExpress.Utils.VertAlignment
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports MeltaNo.VendaModel
Imports MeltaNo.ModelAvulso
Imports DevExpress.XtraPrinting.Native
Imports MeltaNo.ControllerClient

Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    Dim LocalTeclado As String = "VALOR"
    Dim NumeroPedidoBase As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Finalize()
        MyBase.Finalize()
    End Sub

    Private Sub ExcluiLancamentoTemp()

        Try

            ' Delivery sales keep their temporary rows, so the delete is skipped.
            If ModuloVendaGeral = "DELIVERY" Then Exit Sub

            ' Removes every gw_caixa_detalha row for the order number in the text box and the
            ' current store, with the number escaped for MySQL.
            Dim sqlx = "delete from gw_caixa_detalha where numero_pedido='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "' and idloja='" & Idloja & "'"
            RealizaConecaoMysqlDinamicaDataTable(sqlx, 1, 30, True)


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub VoltaTela(Optional ExcluirTemp As Boolean = False)



        If ExcluirTemp = True Then
            ExcluiLancamentoTemp()
        End If

        If DadosCartao.Rows.Count > 0 Then
            DadosCartao.Rows.Clear()
        End If


        Me.Close()


    End Sub
    Private Sub Calculadora()
        Try

            ' The shared flag holds RECEBIMENTO only while the modal calculator is open and is
            ' reset to empty once it closes.
            FormCalculadora = "RECEBIMENTO"
            Dim x As New frm_calculadora
            frm_calculadora.ShowDialog()
            FormCalculadora = ""

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick

        LancaFormaPagamento(False)

    End Sub

End Class
