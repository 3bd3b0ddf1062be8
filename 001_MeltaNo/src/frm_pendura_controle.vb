''' <summary>
''' Credit (pendura) control: picks a client (PENDURA CLIENTES search), shows the balance and the
''' open tabs, and from there records a debit (InserirDebitoPendura, through the payment screen)
''' or receives a credit payment (PagamentoCreditoPendura, through the receipt screen).
''' </summary>
Public Class frm_pendura_controle

    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub LimpaTela()
        lblcodigo.Text = ""
        lblnome.Text = ""
        lblsobrenome.Text = ""
        lblsaldo.Text = "0,00"
        grdControlExtrato.DataSource = Nothing
    End Sub

    Public Sub CarregaDadosExtrato()
        Try
            If Not IsNumeric(lblcodigo.Text) Then Exit Sub
            Dim dtCliente As DataTable = RealizaConsultaMysqlParametros("select nome,sobrenome,saldo from gw_clientes where excluido=0 and id=@p0", lblcodigo.Text)
            If dtCliente.Rows.Count = 0 Then
                MsgBox("Cliente não encontrado!", MsgBoxStyle.Critical, "Cydarel")
                LimpaTela()
                Exit Sub
            End If
            lblnome.Text = dtCliente.Rows(0)("nome") & ""
            lblsobrenome.Text = dtCliente.Rows(0)("sobrenome") & ""
            lblsaldo.Text = FormataMoedaBrasil2CasasDecimais(dtCliente.Rows(0)("saldo"))
            grdControlExtrato.DataSource = RealizaConsultaMysqlParametros("select data_base as `Data`,cupom as `Cupom`,modulo as `Módulo`,liquido as `Valor`,valor_pago as `Pago`,liquido_pendura as `Em Aberto` from gw_penduras where cod_cliente=@p0 and pago=0 order by id", lblcodigo.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Function ClienteSelecionado() As Boolean
        If IsNumeric(lblcodigo.Text) Then Return True
        MsgBox("Selecione o cliente!", MsgBoxStyle.Critical, "Cydarel")
        Return False
    End Function

    Public Sub LancaDebito()
        Try
            If Not ClienteSelecionado() Then Exit Sub
            InserirDebitoPendura = True
            frm_pagamento_retirada.ShowDialog()
            InserirDebitoPendura = False
            CarregaDadosExtrato()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub RecebeCredito()
        Try
            If Not ClienteSelecionado() Then Exit Sub
            ' The payment screen takes a credit under the order number it draws for it as it loads, which
            ' it keeps in counter mode only (table and card modes read a table's order instead).
            Dim modulo As String = ModuloVendaGeral
            If modulo = "MESA" Or modulo = "CARTAO" Then ModuloVendaGeral = "BALCAO"
            PagamentoCreditoPendura = True
            frm_vendas_recebimento.ShowDialog()
            PagamentoCreditoPendura = False
            ModuloVendaGeral = modulo
            CarregaDadosExtrato()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_pendura_controle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Enabled = True
        LimpaTela()
    End Sub

    Private Sub frm_pendura_controle_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F2 Then CarregaFormProcura("PENDURA CLIENTES")
        If e.KeyCode = Keys.F3 Then LancaDebito()
        If e.KeyCode = Keys.F5 Then RecebeCredito()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CarregaFormProcura("PENDURA CLIENTES")
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        LancaDebito()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        RecebeCredito()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub
End Class
