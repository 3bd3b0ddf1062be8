' Lets the operator reprint a receipt or its cancellation for the order in the focused grid row,
' using the Escape, F5, F6 and F7 keys. Each reprint routine first checks that its ribbon group is
' visible. It then disables the form while it reads the focused row and passes the order number to
' GravaImpressaoProducao, with a SAT or NFCE label chosen by NFCeAtivo. The row's Excluido column
' picks the allowed path: a receipt reprint needs any value but "SIM", and a cancellation reprint
' needs "SIM". Exceptions are handed to GravaErroGeral.
Partial Public Class frm_visualizar_cupom
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub VoltaTela()
        Try
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_visualizar_cupom_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while a reprint routine has the form disabled, so repeated presses
        ' cannot start overlapping reprints.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Then ImprimirResumoProduto()
        If e.KeyCode = Keys.F6 Then ReimprimirCupomSat()
        If e.KeyCode = Keys.F7 Then ReimprimirCancelamentoSat()
    End Sub

    Private Sub ReimprimirCancelamentoSat()
        Dim dr As DataRow
        Try
            ' When this ribbon group is hidden, F7 does nothing and shows no message.
            If Not RibbonPageGroup5.Visible Then Exit Sub


            If GridView1.RowCount > 0 Then
                Me.Enabled = False

                dr = GridView1.GetFocusedDataRow

                If Not IsNothing(dr) Then


                    ' The text must match "SIM" exactly; any other value, including an empty one,
                    ' shows an error and re-enables the form.
                    If dr.Item("Excluido").ToString = "SIM" Then
                        'imprime
                        If Not NFCeAtivo Then
                            Call GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO SAT", "MESA", dr.Item("Nª Pedido").ToString, "PEDIDO")
                        Else
                            Call GravaImpressaoProducao(NumeroCaixa, Idloja, "CANCELAMENTO NFCE", "MESA", dr.Item("Nª Pedido").ToString, "PEDIDO")
                        End If
                    Else
                        MsgBox("Este cupom não foi excluído!", MsgBoxStyle.Critical, "Cydarel")
                        Me.Enabled = True
                        Exit Sub
                    End If
                    Me.Enabled = True
                End If
                ' Re-enables the form even when the grid has rows but no focused data row, so the
                ' form does not stay locked.
                Me.Enabled = True

            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub ReimprimirCupomSat()
        Dim dr As DataRow
        Try
            If Not RibbonPageGroup4.Visible Then Exit Sub


            If GridView1.RowCount > 0 Then
                Me.Enabled = False

                dr = GridView1.GetFocusedDataRow

                If Not IsNothing(dr) Then


                    ' This is the reverse of the cancellation rule: a row marked "SIM" has no
                    ' receipt left to reprint.
                    If dr.Item("Excluido").ToString = "SIM" Then
                        MsgBox("Este cupom já foi excluído!", MsgBoxStyle.Critical, "Cydarel")
                        Me.Enabled = True
                        Exit Sub
                    End If


                    ' With "BILHETERIA", GravaImpressaoProducao is not used at all, and NFCeAtivo
                    ' is not consulted.
                    If ModuloVendaGeral = "BILHETERIA" Then
                        Call BilheteiriaImpressaoRpsCliente(dr.Item("Nª Pedido").ToString)
                    Else
                        'imprime
                        If Not NFCeAtivo Then
                            Call GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", dr.Item("Nª Pedido").ToString, "PEDIDO")
                        Else
                            Call GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM NFCE", "MESA", dr.Item("Nª Pedido").ToString, "PEDIDO")
                        End If
                    End If

                    Me.Enabled = True
                End If
                Me.Enabled = True

            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
