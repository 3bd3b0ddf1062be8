' Code-behind for a virtual keyboard form. Each key button carries its key value in its Tag. The
' shared click handler reads that value and passes it to TeclaDigitada, which chooses a handler
' from the text in FormTecladoVirtual. On load, FuncoesTeclado changes which keys are shown or
' enabled for that same mode. Any exception is logged through GravaErroGeral and not rethrown.
Imports System.ComponentModel
Partial Public Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub TeclaDigitada(ByVal ValorTecla As String)
        Try
            ' Select Case runs only the first Case that matches. "CONTROLE ESPERA" is listed in
            ' both the first and third Case, so it always reaches VendasBalcao and never
            ' VendasObservacao. A mode that no Case lists ignores the key.
            Select Case FormTecladoVirtual
                Case "VENDA BALCAO", "VENDAS BALCAO", "CONTROLE ESPERA", "MENU FISCAL COO INICIO", "MENU FISCAL COO FINAL", "MENU FISCAL DATAINICIO", "MENU FISCAL DATAFINAL", "PRODUTO COMBO", "PRODUTO COMPLEMENTO", "PIZZA COMPLEMENTO", "PIZZA PIZZA", "MOTIVO CANCELAMENTO PRODUTO", "ENVIO MSG COMANDA", "VENDA DELIVERY", "VENDA SERVICO BILHETERIA"
                    VendasBalcao(ValorTecla)
                ' This group calls the same handler as the one above. It is split out only to keep
                ' the lists readable.
                Case "FORM RECEBIMENTO PROCURA CLIENTES", "FORM CADASTRO PROCURA CLIENTES", "CANCELA CUPOM", "PAGAMENTO/RETIRADA FOCO VALOR", "PAGAMENTO/RETIRADA FOCO MOTIVO", "PENDURA CLIENTES", "FORM DELIVERY PROCURA CLIENTES"
                    VendasBalcao(ValorTecla)
                Case "VENDA BALCAO OBS", "CONTROLE ESPERA", "MONTAGEM COMBO", "PIZZA COMPLEMENTO OBS", "PIZZA PIZZA OBS"
                    VendasObservacao(ValorTecla)
                Case "CADASTRO CLIENTES BALCAO", "PENDURA NOVO CLIENTE"
                    VendasBalcaoClientes(ValorTecla)

            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every key button listed after Handles. A new key needs its Click added
    ''' here and a Tag set, or pressing it does nothing.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton14.Click, SimpleButton15.Click, SimpleButton16.Click,
    SimpleButton17.Click, SimpleButton18.Click, SimpleButton19.Click, SimpleButton20.Click, SimpleButton21.Click, SimpleButton22.Click, SimpleButton23.Click, SimpleButton24.Click, SimpleButton25.Click, SimpleButton26.Click, SimpleButton27.Click, SimpleButton28.Click, SimpleButton29.Click, SimpleButton30.Click, SimpleButton31.Click, SimpleButton32.Click, SimpleButton33.Click,
    SimpleButton34.Click, SimpleButton35.Click, SimpleButton36.Click, SimpleButton37.Click, SimpleButton38.Click, SimpleButton39.Click, SimpleButton40.Click, SimpleButton60.Click, SimpleButton2.Click, SimpleButton13.Click, SimpleButton41.Click, SimpleButton42.Click, SimpleButton43.Click, SimpleButton44.Click, SimpleButton45.Click, SimpleButton46.Click, SimpleButton47.Click, SimpleButton48.Click, SimpleButton49.Click, SimpleButton50.Click,
    SimpleButton51.Click, SimpleButton52.Click, SimpleButton53.Click, SimpleButton54.Click, SimpleButton55.Click, SimpleButton56.Click, SimpleButton57.Click, SimpleButton58.Click, SimpleButton59.Click, SimpleButton61.Click, SimpleButton3.Click, SimpleButton4.Click, SimpleButton5.Click, SimpleButton6.Click
        Try
            Dim BotaoTeclado As New DevExpress.XtraEditors.SimpleButton
            BotaoTeclado = sender
            ' A button with no Tag makes ToString throw. The Catch below logs that error, so no
            ' key value is sent.
            TeclaDigitada(BotaoTeclado.Tag.ToString)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub FuncoesTeclado()
        Try
            ' Only the "VENDAS BALCAO" mode changes the layout. Every other mode keeps the keys as
            ' designed.
            Select Case FormTecladoVirtual
                Case "VENDAS BALCAO"
                    Me.SimpleButton1.Visible = False
                    Me.SimpleButton41.Enabled = False
                    Me.SimpleButton42.Enabled = False
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_teclado_completo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The layout must be adjusted before the user can press anything, so it runs here at Load.
        FuncoesTeclado()
    End Sub

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click

    End Sub
End Class
