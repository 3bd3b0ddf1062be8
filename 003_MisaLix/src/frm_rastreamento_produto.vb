''' <summary>
''' Tracks the products of a stock sector over a period (cls_estoque_rastreamento): opening stock,
''' entries, exits and the stock they should have left.
''' </summary>
Public Class frm_rastreamento_produto

    Private Sub Gerar()
        Dim utilitarios As New cls_utilitarios
        Try
            If cboSetorEstoque.Text = "" Or Not IsDate(dtpInicial.EditValue) Or Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Necessário informar o setor de estoque e o período, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim rastreamento As New cls_estoque_rastreamento
            rastreamento.IdLojaCadastro = Idloja
            rastreamento.SetorEstoque = cboSetorEstoque.Text
            rastreamento.UnidadeProduto = IIf(cboUnidade.Text = "COMPRA", UnidadeProduto.COMPRA, UnidadeProduto.VENDA)
            rastreamento.DataInicial = CDate(dtpInicial.EditValue).ToShortDateString
            rastreamento.DataFinal = CDate(dtpFinal.EditValue).ToShortDateString
            utilitarios.BarraProgressoInicializa(Me)
            grdControlRastreamento.DataSource = rastreamento.CarregaInformacoes(utilitarios, chkAgrupar.Checked)
            grdViewRastreamento.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        Finally
            utilitarios.BarraProgressoFecha()
        End Try
    End Sub

    Private Sub Imprimir()
        If grdViewRastreamento.RowCount > 0 Then FormataImpressaoRelatorio(grdControlRastreamento, "Rastreamento de Produto - " & cboSetorEstoque.Text, dtpInicial.Text & " a " & dtpFinal.Text, True)
    End Sub

    Private Sub frm_rastreamento_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each linha As DataRow In ConsultaMysqlParametros("select descricao from gw_setores_estoque where excluido=0 and idloja=@p0 order by principal desc,descricao", Idloja).Rows
            cboSetorEstoque.Properties.Items.Add(linha("descricao"))
        Next
        cboUnidade.Properties.Items.AddRange({"VENDA", "COMPRA"})
        cboUnidade.Text = "VENDA"
        dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
        dtpFinal.EditValue = Date.Now.Date
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub frm_rastreamento_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.F6 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
