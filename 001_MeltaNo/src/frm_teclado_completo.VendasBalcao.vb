' Routes each press of an on-screen keyboard to whichever form is currently being typed into.
' VendasBalcao takes the key's value and checks whether it is a space, backspace, arrow, Enter or
' any other character. For each kind of key it reads the mode string in FormTecladoVirtual to pick
' the target text box or grid on another form. Text keys append to or trim that box, arrows move
' the search grid's focused row, and Enter either saves through the target form's own method or
' moves focus to the next field. FormTecladoVirtual must hold the matching mode before keys
' arrive, and any mode not listed goes to frm_procura_geral.
Partial Public Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Vendas Balcão"
    ''' <summary>
    ''' ValorTecla is either a named control key (ESPACO, VOLTA, ESC, CIMA, BAIXO, ESQUERDA,
    ''' DIREITA, ENTER) or the literal text of a character key. Anything that matches no named key
    ''' is appended unchanged by the final Case Else, so a new control key needs its own Case or it
    ''' will be typed into the field.
    ''' </summary>
    Private Sub VendasBalcao(ValorTecla As String)
        Try
            Select Case ValorTecla

                '****************************************************************
                'ESPAÇO
                '****************************************************************
                Case "ESPACO"
                    ' Modes listed with no body, such as the fiscal menu fields and the payment
                    ' value, take no space. They must stay listed, because removing them would
                    ' send the space into the search criteria box through Case Else.
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                            frm_mobile_msg.txtmsg.Text = frm_mobile_msg.txtmsg.Text & " "
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                            frm_motivo_exclusao.txtmotivo.Text = frm_motivo_exclusao.txtmotivo.Text & " "
                        Case "MENU FISCAL COO INICIO"
                        Case "MENU FISCAL COO FINAL"
                        Case "MENU FISCAL DATAINICIO"
                        Case "MENU FISCAL DATAFINAL"
                        Case "CONTROLE ESPERA"
                            frm_controle_espera.txtidentificacao.Text = frm_controle_espera.txtidentificacao.Text & " "
                        Case "PAGAMENTO/RETIRADA FOCO MOTIVO"
                            frm_pagamento_retirada.txtmotivo.Text = frm_pagamento_retirada.txtmotivo.Text & " "
                        Case "CANCELA CUPOM"
                            frm_visualiza_cupom_excluir.txtmotivo.Text &= " "
                        Case "PAGAMENTO/RETIRADA FOCO VALOR"
                        Case Else
                            ' Any mode not named above, including an unset one, types into the
                            ' general search form's criteria box.
                            frm_procura_geral.txtcriterio.Text = frm_procura_geral.txtcriterio.Text & " "
                    End Select
                    '****************************************************************
                    'Volta
                    '****************************************************************
                Case "VOLTA"
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                            ' Backspace keeps the first Len-1 characters: for "abc" this is
                            ' Mid("abc", 1, 2) = "ab". The empty check is required because Len-1
                            ' would be -1 for an empty box, and Mid raises an error for a negative
                            ' length.
                            If Not frm_mobile_msg.txtmsg.Text = "" Then frm_mobile_msg.txtmsg.Text = Mid(frm_mobile_msg.txtmsg.Text, 1, Len(frm_mobile_msg.txtmsg.Text) - 1)
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                            If Not frm_motivo_exclusao.txtmotivo.Text = "" Then frm_motivo_exclusao.txtmotivo.Text = Mid(frm_motivo_exclusao.txtmotivo.Text, 1, Len(frm_motivo_exclusao.txtmotivo.Text) - 1)
                        Case "MENU FISCAL COO INICIO"
                            If Not frm_menufiscal.txtinicio.Text = "" Then frm_menufiscal.txtinicio.Text = Mid(frm_menufiscal.txtinicio.Text, 1, Len(frm_menufiscal.txtinicio.Text) - 1)
                        Case "MENU FISCAL COO FINAL"
                            If Not frm_menufiscal.txtfinal.Text = "" Then frm_menufiscal.txtfinal.Text = Mid(frm_menufiscal.txtfinal.Text, 1, Len(frm_menufiscal.txtfinal.Text) - 1)
                        Case "MENU FISCAL DATAINICIO"
                            ' The date pickers are edited through their Text property just like
                            ' the text boxes, so the same trim applies to their displayed text.
                            If Not frm_menufiscal.dtpinicio.Text = "" Then frm_menufiscal.dtpinicio.Text = Mid(frm_menufiscal.dtpinicio.Text, 1, Len(frm_menufiscal.dtpinicio.Text) - 1)
                        Case "MENU FISCAL DATAFINAL"
                            If Not frm_menufiscal.dtpfinal.Text = "" Then frm_menufiscal.dtpfinal.Text = Mid(frm_menufiscal.dtpfinal.Text, 1, Len(frm_menufiscal.dtpfinal.Text) - 1)
                        Case "CONTROLE ESPERA"
                            If Not frm_controle_espera.txtidentificacao.Text = "" Then frm_controle_espera.txtidentificacao.Text = Mid(frm_controle_espera.txtidentificacao.Text, 1, Len(frm_controle_espera.txtidentificacao.Text) - 1)
                        Case "PAGAMENTO/RETIRADA FOCO MOTIVO"
                            If Not frm_pagamento_retirada.txtmotivo.Text = "" Then frm_pagamento_retirada.txtmotivo.Text = Mid(frm_pagamento_retirada.txtmotivo.Text, 1, Len(frm_pagamento_retirada.txtmotivo.Text) - 1)
                        Case "PAGAMENTO/RETIRADA FOCO VALOR"
                            If Not frm_pagamento_retirada.txtvalor.Text = "" Then frm_pagamento_retirada.txtvalor.Text = Mid(frm_pagamento_retirada.txtvalor.Text, 1, Len(frm_pagamento_retirada.txtvalor.Text) - 1)
                        Case "CANCELA CUPOM"
                            If Not frm_visualiza_cupom_excluir.txtmotivo.Text = "" Then frm_visualiza_cupom_excluir.txtmotivo.Text = Mid(frm_visualiza_cupom_excluir.txtmotivo.Text, 1, Len(frm_visualiza_cupom_excluir.txtmotivo.Text) - 1)
                        Case Else
                            If Not frm_procura_geral.txtcriterio.Text = "" Then frm_procura_geral.txtcriterio.Text = Mid(frm_procura_geral.txtcriterio.Text, 1, Len(frm_procura_geral.txtcriterio.Text) - 1)
                    End Select
                    '****************************************************************
                    'ESC
                    '****************************************************************
                Case "ESC"
                    '****************************************************************
                    'CIMA / BAIXO
                    '****************************************************************
                Case "CIMA"
                    ' Only the search grid responds to Up. The other modes are listed empty so
                    ' that the arrow does not fall to Case Else and scroll the search grid while
                    ' another form is in use.
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                        Case "MENU FISCAL COO INICIO"
                        Case "MENU FISCAL COO FINAL"
                        Case "MENU FISCAL DATAINICIO"
                        Case "MENU FISCAL DATAFINAL"
                        Case "CANCELA CUPOM"
                        Case "CONTROLE ESPERA"
                        Case Else
                            ' The RowCount check skips the move when the grid has no rows.
                            ' Otherwise, decrementing the focused row handle by one moves the
                            ' highlight up one row.
                            If frm_procura_geral.GridView1.RowCount > 0 Then
                                With frm_procura_geral.GridView1
                                    Dim dr = .GetDataRow(.FocusedRowHandle)
                                    .FocusedRowHandle -= 1
                                End With
                            End If
                    End Select
                Case "BAIXO"
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                        Case "MENU FISCAL COO INICIO"
                        Case "MENU FISCAL COO FINAL"
                        Case "MENU FISCAL DATAINICIO"
                        Case "MENU FISCAL DATAFINAL"
                        Case "CANCELA CUPOM"
                        Case "CONTROLE ESPERA"
                        Case Else
                            If frm_procura_geral.GridView1.RowCount > 0 Then
                                With frm_procura_geral.GridView1
                                    Dim dr = .GetDataRow(.FocusedRowHandle)
                                    ' Incrementing the handle moves the highlight down one row.
                                    .FocusedRowHandle += 1
                                End With
                            End If
                    End Select
                    '****************************************************************
                    'ESQUERDA / DIREITA / ENTER
                    '****************************************************************
                Case "ESQUERDA"
                ' Left and Right, like ESC above, are accepted but do nothing. Listing them also
                ' keeps them from being appended as text by the last Case Else.
                Case "DIREITA"
                Case "ENTER"
                    ' Enter either commits the form's input through that form's own save or send
                    ' method, or moves focus to the next field in a fixed order.
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                            frm_mobile_msg.EnviaMsg()
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                            frm_motivo_exclusao.GravaMotivo()
                        Case "MENU FISCAL COO INICIO"
                            ' In the fiscal menu, Enter moves from the start COO to the end COO,
                            ' and from the start date to the end date. On the end date it wraps
                            ' back to the start COO, and on the end COO it does nothing.
                            frm_menufiscal.txtfinal.Select()
                        Case "MENU FISCAL COO FINAL"
                        Case "MENU FISCAL DATAINICIO"
                            frm_menufiscal.dtpfinal.Select()
                        Case "MENU FISCAL DATAFINAL"
                            frm_menufiscal.txtinicio.Select()
                        Case "CONTROLE ESPERA"
                            frm_controle_espera.GravaEspera()
                        Case "PAGAMENTO/RETIRADA FOCO MOTIVO"
                            frm_pagamento_retirada.GravaPagamento()
                        Case "PAGAMENTO/RETIRADA FOCO VALOR"
                            ' For payments and withdrawals, Enter on the value only moves focus to
                            ' the reason box. Enter on the reason is what calls GravaPagamento, so
                            ' the value is entered first and the reason second.
                            frm_pagamento_retirada.txtmotivo.Focus()
                        Case "CANCELA CUPOM"
                        ' Enter does nothing for this mode or for CANCELA CUPOM, so it never
                        ' reaches the search form's action.
                        Case "PENDURA NOVO CLIENTE"
                        Case Else
                            ' For the search form, Enter raises the same click as pressing its
                            ' BarButtonItem4.
                            frm_procura_geral.BarButtonItem4.PerformClick()
                    End Select
                    '****************************************************************
                    'Resto das Teclas
                    '****************************************************************
                Case Else
                    ' Every mode here appends the key's text unchanged, so fields such as the COO
                    ' numbers and the payment value receive whatever characters the keyboard
                    ' sends. This method does no filtering.
                    Select Case FormTecladoVirtual
                        Case "ENVIO MSG COMANDA"
                            frm_mobile_msg.txtmsg.Text = frm_mobile_msg.txtmsg.Text & ValorTecla
                        Case "MOTIVO CANCELAMENTO PRODUTO"
                            frm_motivo_exclusao.txtmotivo.Text = frm_motivo_exclusao.txtmotivo.Text & ValorTecla
                        Case "MENU FISCAL COO INICIO"
                            frm_menufiscal.txtinicio.Text = frm_menufiscal.txtinicio.Text & ValorTecla
                        Case "MENU FISCAL COO FINAL"
                            frm_menufiscal.txtfinal.Text = frm_menufiscal.txtfinal.Text & ValorTecla
                        Case "MENU FISCAL DATAINICIO"
                            frm_menufiscal.dtpinicio.Text = frm_menufiscal.dtpinicio.Text & ValorTecla
                        Case "MENU FISCAL DATAFINAL"
                            frm_menufiscal.dtpfinal.Text = frm_menufiscal.dtpfinal.Text & ValorTecla
                        Case "CONTROLE ESPERA"
                            frm_controle_espera.txtidentificacao.Text = frm_controle_espera.txtidentificacao.Text & ValorTecla
                        Case "PAGAMENTO/RETIRADA FOCO VALOR"
                            frm_pagamento_retirada.txtvalor.Text = frm_pagamento_retirada.txtvalor.Text & ValorTecla
                        Case "PAGAMENTO/RETIRADA FOCO MOTIVO"
                            frm_pagamento_retirada.txtmotivo.Text = frm_pagamento_retirada.txtmotivo.Text & ValorTecla
                        Case "CANCELA CUPOM"
                            frm_visualiza_cupom_excluir.txtmotivo.Text &= ValorTecla
                        Case Else
                            frm_procura_geral.txtcriterio.Text = frm_procura_geral.txtcriterio.Text & ValorTecla
                    End Select
            End Select
        Catch ex As Exception
            ' Any exception is logged with the VB Err number and description plus the exception
            ' object and is not rethrown, so a failed key press never propagates to the caller.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

End Class
