''' <summary>
''' An on-screen keypad form whose buttons each carry their key value in Tag. A click sends that
''' value through TeclaDigitada, which checks the shared FormTecladoVirtual context string, and then
''' to VendasBalcao, which edits a text box or starts an action on the other form that the context
''' names. Named keys such as ESPACO, VOLTA, CIMA, BAIXO and ENTER have their own branches, and any
''' other value is appended as typed text. FormTecladoVirtual must be set before this form loads,
''' because Load reads it to hide or disable buttons and every key press reads it again. Some ENTER
''' branches change FormTecladoVirtual themselves, so later presses go to a different field.
''' </summary>
Public Class frm_mini_teclado_geral
    ''' <summary>
    ''' One handler serves all thirteen buttons listed in Handles, despite its name. Each button's
    ''' Tag must hold the key value that VendasBalcao expects, either a named key such as "VOLTA" or
    ''' the literal text to type.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles _
    SimpleButton9.Click, SimpleButton8.Click, _
    SimpleButton7.Click, SimpleButton6.Click, _
    SimpleButton5.Click, SimpleButton4.Click, _
    SimpleButton3.Click, SimpleButton2.Click, _
    SimpleButton11.Click, SimpleButton13.Click, SimpleButton12.Click, _
    SimpleButton10.Click, SimpleButton1.Click

        Try

            Dim btn As DevExpress.XtraEditors.SimpleButton = New DevExpress.XtraEditors.SimpleButton
            ' Assigning sender converts it implicitly to SimpleButton, so the handler relies on
            ' every listed event source being a SimpleButton.
            btn = sender
            ' A button whose Tag is Nothing makes ToString throw, which lands in the Catch below,
            ' and that press is ignored.
            TeclaDigitada(btn.Tag.ToString())


        Catch ex As Exception
            ' Failures are handed to GravaErroGeral with the Err number, description and
            ' exception, and they are not rethrown. The key press is dropped and the keypad stays
            ' open.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Acts as a gate. Only the contexts listed in the first Case reach VendasBalcao, and every
    ''' other context ignores all keys.
    ''' </summary>
    Private Sub TeclaDigitada(ValorTecla As String)
        Try
            Select Case FormTecladoVirtual

                ' Every context that the keypad edits must be listed here. A context missing from
                ' this list never reaches VendasBalcao, even if VendasBalcao has a branch for it.
                Case "TROCO EXTRA", "CONTROLE REPIQUE CODIGO", "CONTROLE REPIQUE VALOR", "FECHAMENTO DE CAIXA VALOR", "FECHAMENTO DE CAIXA TROCO", "FAVORITO PRODUTO", "ALTERCAO QTD", "MONTA COMBO CODIGO", "MONTA COMBO QTD", "COMPLEMENTO CODIGO", _
                "COMPLEMENTO QTD", "FECHA CONTA MESA", "FECHA CONTA PESSOAS", "AGRUPA CARTAO", "DESBLOQUEIO DE LANCAMENTO", "BLOQUEIO DE CARTAO PERDIDO", "TRANSFERENCIA ORIGEM", "TRANSFERENCIA DESTINO", "TEF AVULSO", _
                "FECHA CONTA ATENDENTE"
                    VendasBalcao(ValorTecla)


                ' These contexts are recognised but do nothing, so presses made under them have no
                ' effect. CANCELA CUPOM therefore never reaches its branches in VendasBalcao
                ' through this path.
                Case "FORM RECEBIMENTO PROCURA CLIENTES", "FORM CADASTRO PROCURA CLIENTES", "CANCELA CUPOM", "VENDA BALCAO OBS", "CADASTRO CLIENTES BALCAO"

            End Select


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches in two levels: first on the key value, then on FormTecladoVirtual, which picks
    ''' the target form and text box. The same context names must match here, in TeclaDigitada and
    ''' in the Load handler.
    ''' </summary>
    Private Sub VendasBalcao(ValorTecla As String)
        Try

            ' Key names are matched exactly and are case-sensitive. A Tag that is not one of the
            ' named keys falls through to the final Case Else and is typed as text.
            Select Case ValorTecla

                ' ESPACO appends one space to the context's field. Contexts with empty branches
                ' below simply ignore the space.
                Case "ESPACO"

                    Select Case FormTecladoVirtual

                        Case "TEF AVULSO"

                        ' For card, table, transfer and people fields, a space is swallowed, so
                        ' these fields receive only key text and backspace.
                        Case "TRANSFERENCIA ORIGEM", "TRANSFERENCIA DESTINO", "BLOQUEIO DE CARTAO PERDIDO", "DESBLOQUEIO DE LANCAMENTO", "AGRUPA CARTAO", "FECHA CONTA MESA", "FECHA CONTA PESSOAS"


                        Case "COMPLEMENTO CODIGO"
                            frm_complemento.txtcodigo.Text = frm_complemento.txtcodigo.Text & " "

                        Case "COMPLEMENTO QTD"
                            frm_complemento.txtqtd.Text = frm_complemento.txtqtd.Text & " "

                        Case "ALTERCAO QTD"
                            frm_alterar_qtd.txtqtd.Text = frm_alterar_qtd.txtqtd.Text & " "

                        Case "FAVORITO PRODUTO"
                            frm_favorito.txtnumero.Text = frm_favorito.txtnumero.Text & " "


                        ' Cash-closing fields also ignore spaces.
                        Case "FECHAMENTO DE CAIXA VALOR", "FECHAMENTO DE CAIXA TROCO"


                        Case "CONTROLE REPIQUE CODIGO"
                            frm_repique_controle.txtcodigoatendente.Text = frm_repique_controle.txtcodigoatendente.Text & " "

                        Case "CONTROLE REPIQUE VALOR"
                            frm_repique_controle.txtvalor.Text = frm_repique_controle.txtvalor.Text & " "

                        Case "TROCO EXTRA"
                            frm_controle_troco.txttroco.Text = frm_controle_troco.txttroco.Text & " "

                        Case "CANCELA CUPOM"
                            frm_visualiza_cupom_excluir.txtmotivo.Text = frm_visualiza_cupom_excluir.txtmotivo.Text & " "

                        ' This branch is reached by contexts from TeclaDigitada's list that are
                        ' not named above, such as MONTA COMBO CODIGO, MONTA COMBO QTD and FECHA
                        ' CONTA ATENDENTE. Their space goes into frm_procura_geral's criterion
                        ' box.
                        Case Else
                            frm_procura_geral.txtcriterio.Text = frm_procura_geral.txtcriterio.Text & " "

                    End Select

                ' VOLTA works as backspace and drops the last character with Mid(text, 1, Len -
                ' 1). For example, "125" has Len 3, so Mid("125", 1, 2) gives "12".
                Case "VOLTA"

                    Select Case FormTecladoVirtual

                        Case "TEF AVULSO"
                            ' The empty check is required because on "" the length would be -1,
                            ' and Mid throws on a negative length. Every backspace branch below
                            ' repeats this guard.
                            If Not frm_tef_avulso.txtvalor.Text = "" Then
                                frm_tef_avulso.txtvalor.Text = Mid(frm_tef_avulso.txtvalor.Text, 1, Len(frm_tef_avulso.txtvalor.Text) - 1)
                            End If

                        Case "TRANSFERENCIA ORIGEM"
                            If Not frm_transferencia.txtinicio.Text = "" Then
                                frm_transferencia.txtinicio.Text = Mid(frm_transferencia.txtinicio.Text, 1, Len(frm_transferencia.txtinicio.Text) - 1)
                            End If

                        Case "TRANSFERENCIA DESTINO"
                            If Not frm_transferencia.txtdestino.Text = "" Then
                                frm_transferencia.txtdestino.Text = Mid(frm_transferencia.txtdestino.Text, 1, Len(frm_transferencia.txtdestino.Text) - 1)
                            End If

                        Case "BLOQUEIO DE CARTAO PERDIDO"
                            If Not frm_cartao_bloquear.txtcartao.Text = "" Then
                                frm_cartao_bloquear.txtcartao.Text = Mid(frm_cartao_bloquear.txtcartao.Text, 1, Len(frm_cartao_bloquear.txtcartao.Text) - 1)
                            End If

                        Case "DESBLOQUEIO DE LANCAMENTO"
                            If Not frm_desbloquear_lancamento.txtcartao.Text = "" Then
                                frm_desbloquear_lancamento.txtcartao.Text = Mid(frm_desbloquear_lancamento.txtcartao.Text, 1, Len(frm_desbloquear_lancamento.txtcartao.Text) - 1)
                            End If

                        Case "AGRUPA CARTAO"
                            If Not frm_agrupar.txtcartao.Text = "" Then
                                frm_agrupar.txtcartao.Text = Mid(frm_agrupar.txtcartao.Text, 1, Len(frm_agrupar.txtcartao.Text) - 1)
                            End If

                        Case "FECHA CONTA ATENDENTE"
                            If Not frm_fechar_conta.txtCodigoAtendente.Text = "" Then
                                frm_fechar_conta.txtCodigoAtendente.Text = Mid(frm_fechar_conta.txtCodigoAtendente.Text, 1, Len(frm_fechar_conta.txtCodigoAtendente.Text) - 1)
                            End If

                        Case "FECHA CONTA MESA"
                            If Not frm_fechar_conta.txtmesa.Text = "" Then
                                frm_fechar_conta.txtmesa.Text = Mid(frm_fechar_conta.txtmesa.Text, 1, Len(frm_fechar_conta.txtmesa.Text) - 1)
                            End If

                        Case "FECHA CONTA PESSOAS"
                            If Not frm_fechar_conta.txtpessoas.Text = "" Then
                                frm_fechar_conta.txtpessoas.Text = Mid(frm_fechar_conta.txtpessoas.Text, 1, Len(frm_fechar_conta.txtpessoas.Text) - 1)
                            End If

                        Case "COMPLEMENTO CODIGO"
                            If Not frm_complemento.txtcodigo.Text = "" Then
                                frm_complemento.txtcodigo.Text = Mid(frm_complemento.txtcodigo.Text, 1, Len(frm_complemento.txtcodigo.Text) - 1)
                            End If

                        Case "COMPLEMENTO QTD"
                            If Not frm_complemento.txtqtd.Text = "" Then
                                frm_complemento.txtqtd.Text = Mid(frm_complemento.txtqtd.Text, 1, Len(frm_complemento.txtqtd.Text) - 1)
                            End If

                        Case "MONTA COMBO CODIGO"
                            If Not frm_combo.txtcodigo.Text = "" Then
                                frm_combo.txtcodigo.Text = Mid(frm_combo.txtcodigo.Text, 1, Len(frm_combo.txtcodigo.Text) - 1)
                            End If

                        Case "MONTA COMBO QTD"
                            If Not frm_combo.txtqtd.Text = "" Then
                                frm_combo.txtqtd.Text = Mid(frm_combo.txtqtd.Text, 1, Len(frm_combo.txtqtd.Text) - 1)
                            End If

                        Case "ALTERCAO QTD"
                            If Not frm_alterar_qtd.txtqtd.Text = "" Then
                                frm_alterar_qtd.txtqtd.Text = Mid(frm_alterar_qtd.txtqtd.Text, 1, Len(frm_alterar_qtd.txtqtd.Text) - 1)
                            End If

                        Case "FAVORITO PRODUTO"
                            If Not frm_favorito.txtnumero.Text = "" Then
                                frm_favorito.txtnumero.Text = Mid(frm_favorito.txtnumero.Text, 1, Len(frm_favorito.txtnumero.Text) - 1)
                            End If

                        Case "FECHAMENTO DE CAIXA VALOR"
                            If Not frm_fechamento_caixa.txtvalor.Text = "" Then
                                frm_fechamento_caixa.txtvalor.Text = Mid(frm_fechamento_caixa.txtvalor.Text, 1, Len(frm_fechamento_caixa.txtvalor.Text) - 1)
                            End If

                        Case "FECHAMENTO DE CAIXA TROCO"
                            If Not frm_fechamento_caixa.txttroco.Text = "" Then
                                frm_fechamento_caixa.txttroco.Text = Mid(frm_fechamento_caixa.txttroco.Text, 1, Len(frm_fechamento_caixa.txttroco.Text) - 1)
                            End If

                        Case "CONTROLE REPIQUE CODIGO"
                            If Not frm_repique_controle.txtcodigoatendente.Text = "" Then
                                frm_repique_controle.txtcodigoatendente.Text = Mid(frm_repique_controle.txtcodigoatendente.Text, 1, Len(frm_repique_controle.txtcodigoatendente.Text) - 1)
                            End If

                        Case "CONTROLE REPIQUE VALOR"
                            If Not frm_repique_controle.txtvalor.Text = "" Then
                                frm_repique_controle.txtvalor.Text = Mid(frm_repique_controle.txtvalor.Text, 1, Len(frm_repique_controle.txtvalor.Text) - 1)
                            End If

                        Case "TROCO EXTRA"
                            If Not frm_controle_troco.txttroco.Text = "" Then
                                frm_controle_troco.txttroco.Text = Mid(frm_controle_troco.txttroco.Text, 1, Len(frm_controle_troco.txttroco.Text) - 1)
                            End If

                        Case "CANCELA CUPOM"
                            If Not frm_visualiza_cupom_excluir.txtmotivo.Text = "" Then
                                frm_visualiza_cupom_excluir.txtmotivo.Text = Mid(frm_visualiza_cupom_excluir.txtmotivo.Text, 1, Len(frm_visualiza_cupom_excluir.txtmotivo.Text) - 1)
                            End If

                        ' Contexts not named above remove their last character from
                        ' frm_procura_geral's criterion box.
                        Case Else
                            If Not frm_procura_geral.txtcriterio.Text = "" Then
                                frm_procura_geral.txtcriterio.Text = Mid(frm_procura_geral.txtcriterio.Text, 1, Len(frm_procura_geral.txtcriterio.Text) - 1)
                            End If
                    End Select


                ' ESC, ESQUERDA and DIREITA are accepted, but they have no effect in any context.
                Case "ESC"


                ' CIMA moves the focused row of frm_procura_geral's grid up by one handle. It acts
                ' only when the grid has rows.
                Case "CIMA"

                    Select Case FormTecladoVirtual

                        ' A coupon cancellation has no grid to move through, so the arrow keys do
                        ' nothing here.
                        Case "CANCELA CUPOM"

                        Case Else
                            If frm_procura_geral.GridView1.RowCount > 0 Then
                                With frm_procura_geral.GridView1
                                    Dim R As DataRow = .GetDataRow(.FocusedRowHandle)
                                    .FocusedRowHandle -= 1
                                End With
                            End If


                    End Select


                ' BAIXO mirrors CIMA and moves the focused row down by one handle.
                Case "BAIXO"

                    Select Case FormTecladoVirtual

                        Case "CANCELA CUPOM"

                        Case Else
                            If frm_procura_geral.GridView1.RowCount > 0 Then
                                With frm_procura_geral.GridView1
                                    Dim R As DataRow = .GetDataRow(.FocusedRowHandle)
                                    .FocusedRowHandle += 1
                                End With
                            End If
                    End Select


                Case "ESQUERDA"


                Case "DIREITA"


                ' ENTER either commits the current form through its own save or close method, or
                ' moves focus to the next field of the same form.
                Case "ENTER"

                    Select Case FormTecladoVirtual
                        Case "TEF AVULSO"
                            frm_tef_avulso.GravaTef()

                        Case "TRANSFERENCIA ORIGEM"
                            ' Loads the products of the origin entered in txtinicio. The grid's
                            ' row count afterwards decides which step follows.
                            frm_transferencia.CarregaProdutoOrigem()

                            ' If products were found, the context switches to TRANSFERENCIA
                            ' DESTINO, so the next digits and backspaces go to txtdestino. If none
                            ' were found, the context stays and focus returns to the origin box
                            ' for a new entry.
                            If frm_transferencia.grdViewProdutos.RowCount > 0 Then
                                FormTecladoVirtual = "TRANSFERENCIA DESTINO"
                                frm_transferencia.txtdestino.Select()

                            Else
                                frm_transferencia.txtinicio.Select()

                            End If


                        Case "TRANSFERENCIA DESTINO"
                            ' On destination, ENTER only hands focus to the product grid, and only
                            ' when the origin lookup left rows in it.
                            If frm_transferencia.grdViewProdutos.RowCount > 0 Then
                                frm_transferencia.grdViewProdutos.Focus()
                            End If


                        Case "BLOQUEIO DE CARTAO PERDIDO"
                            frm_cartao_bloquear.GravaCartao()

                        Case "DESBLOQUEIO DE LANCAMENTO"
                            frm_desbloquear_lancamento.GravaDesbloqueio()

                        Case "AGRUPA CARTAO"
                            frm_agrupar.GravaCartao()

                        Case "FECHA CONTA MESA"
                            ' In the MESA module, ENTER on the table number moves focus to the
                            ' people count box. In any other module it closes the account at once.
                            ' This branch does not itself change FormTecladoVirtual.
                            If ModuloVendaGeral = "MESA" Then
                                frm_fechar_conta.txtpessoas.Focus()
                            Else
                                frm_fechar_conta.FechaConta(False)
                            End If

                        Case "FECHA CONTA ATENDENTE"
                            frm_fechar_conta.FechaConta(False)


                        Case "FECHA CONTA PESSOAS"
                            frm_fechar_conta.FechaConta(False)

                        ' Code entry moves focus to the quantity box without changing
                        ' FormTecladoVirtual. The combo and repique code branches below follow the
                        ' same pattern.
                        Case "COMPLEMENTO CODIGO"
                            frm_complemento.txtqtd.Select()


                        Case "COMPLEMENTO QTD"
                            frm_complemento.GravaItem()

                        Case "MONTA COMBO CODIGO"
                            frm_combo.txtqtd.Select()

                        Case "MONTA COMBO QTD"
                            frm_combo.GravaItem()

                        Case "ALTERCAO QTD"
                            frm_alterar_qtd.GravarQtd()

                        ' For these two contexts, ENTER does nothing from the keypad.
                        Case "FAVORITO PRODUTO", "FECHAMENTO DE CAIXA TROCO"

                        Case "FECHAMENTO DE CAIXA VALOR"
                            frm_fechamento_caixa.GravaLancamento()

                        Case "CONTROLE REPIQUE CODIGO"
                            frm_repique_controle.txtvalor.Select()

                        Case "CONTROLE REPIQUE VALOR"
                            frm_repique_controle.GravaRepique()

                        Case "TROCO EXTRA"
                            frm_controle_troco.GravaTroco()

                        ' ENTER does nothing in a coupon cancellation.
                        Case "CANCELA CUPOM"

                        ' Other contexts trigger the search form's BarButtonItem4 through
                        ' PerformClick, so that button's own Click handler runs.
                        Case Else
                            frm_procura_geral.BarButtonItem4.PerformClick()
                    End Select


                Case Else ' CASO SEJA NUMEROS OU VIRGULA MONTAR O NUMERO DIGITADO DEPENDENDO DO FORMULARIO ONDE O TECLADO ESTA SENDO USADO
                    Select Case FormTecladoVirtual
                        ' ValorTecla is appended verbatim, with no check on length, format or
                        ' repeated separators. For example, pressing "1", "2", "," and "5" builds
                        ' "12,5", and a second "," would be accepted as well.
                        Case "TEF AVULSO"
                            frm_tef_avulso.txtvalor.Text = frm_tef_avulso.txtvalor.Text & ValorTecla

                        Case "TRANSFERENCIA ORIGEM"
                            ' The origin and destination boxes of the transfer form are filled
                            ' separately. Which one receives the key depends on the context that
                            ' the ENTER branch may have switched.
                            frm_transferencia.txtinicio.Text = frm_transferencia.txtinicio.Text & ValorTecla

                        Case "TRANSFERENCIA DESTINO"
                            frm_transferencia.txtdestino.Text = frm_transferencia.txtdestino.Text & ValorTecla

                        Case "BLOQUEIO DE CARTAO PERDIDO"
                            frm_cartao_bloquear.txtcartao.Text = frm_cartao_bloquear.txtcartao.Text & ValorTecla

                        Case "DESBLOQUEIO DE LANCAMENTO"
                            frm_desbloquear_lancamento.txtcartao.Text = frm_desbloquear_lancamento.txtcartao.Text & ValorTecla

                        Case "AGRUPA CARTAO"
                            frm_agrupar.txtcartao.Text = frm_agrupar.txtcartao.Text & ValorTecla

                        Case "FECHA CONTA ATENDENTE"
                            ' The attendant code, table and people count boxes of the
                            ' close-account form are each chosen by their own context value.
                            frm_fechar_conta.txtCodigoAtendente.Text = frm_fechar_conta.txtCodigoAtendente.Text & ValorTecla

                        Case "FECHA CONTA MESA"
                            frm_fechar_conta.txtmesa.Text = frm_fechar_conta.txtmesa.Text & ValorTecla

                        Case "FECHA CONTA PESSOAS"
                            frm_fechar_conta.txtpessoas.Text = frm_fechar_conta.txtpessoas.Text & ValorTecla

                        ' The complement and combo forms each have separate code and quantity
                        ' contexts, so digits go to whichever box the context currently names.
                        Case "COMPLEMENTO CODIGO"
                            frm_complemento.txtcodigo.Text = frm_complemento.txtcodigo.Text & ValorTecla

                        Case "COMPLEMENTO QTD"
                            frm_complemento.txtqtd.Text = frm_complemento.txtqtd.Text & ValorTecla

                        Case "MONTA COMBO CODIGO"
                            frm_combo.txtcodigo.Text = frm_combo.txtcodigo.Text & ValorTecla

                        Case "MONTA COMBO QTD"
                            frm_combo.txtqtd.Text = frm_combo.txtqtd.Text & ValorTecla

                        Case "ALTERCAO QTD"
                            frm_alterar_qtd.txtqtd.Text = frm_alterar_qtd.txtqtd.Text & ValorTecla

                        Case "FAVORITO PRODUTO"
                            frm_favorito.txtnumero.Text = frm_favorito.txtnumero.Text & ValorTecla

                        ' The value and troco boxes of the cash-closing form each have their own
                        ' context.
                        Case "FECHAMENTO DE CAIXA VALOR"
                            frm_fechamento_caixa.txtvalor.Text = frm_fechamento_caixa.txtvalor.Text & ValorTecla

                        Case "FECHAMENTO DE CAIXA TROCO"
                            frm_fechamento_caixa.txttroco.Text = frm_fechamento_caixa.txttroco.Text & ValorTecla

                        Case "CONTROLE REPIQUE CODIGO"
                            frm_repique_controle.txtcodigoatendente.Text = frm_repique_controle.txtcodigoatendente.Text & ValorTecla

                        Case "CONTROLE REPIQUE VALOR"
                            frm_repique_controle.txtvalor.Text = frm_repique_controle.txtvalor.Text & ValorTecla

                        Case "TROCO EXTRA"
                            frm_controle_troco.txttroco.Text = frm_controle_troco.txttroco.Text & ValorTecla

                        ' Under CANCELA CUPOM, keys build the cancellation reason as free text.
                        Case "CANCELA CUPOM"
                            frm_visualiza_cupom_excluir.txtmotivo.Text = frm_visualiza_cupom_excluir.txtmotivo.Text & ValorTecla

                        ' Any other context types into frm_procura_geral's criterion box. The
                        ' combo contexts are also routed here on ESPACO.
                        Case Else
                            frm_procura_geral.txtcriterio.Text = frm_procura_geral.txtcriterio.Text & ValorTecla

                    End Select
            End Select
        Catch ex As Exception
            ' Errors from any target form's method are also caught and logged here. A failing save
            ' called by ENTER does not close the keypad.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts the keypad's buttons to the current context, so FormTecladoVirtual must already be
    ''' set when the form loads.
    ''' </summary>
    Private Sub frm_mini_teclado_geral_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form is enabled again on every load, whatever state it was left in before.
        Me.Enabled = True
        Select Case FormTecladoVirtual
            ' For the favourite product context, buttons 12 and 11 are hidden entirely rather than
            ' only disabled.
            Case "FAVORITO PRODUTO"
                Me.SimpleButton12.Visible = False
                Me.SimpleButton11.Visible = False

            Case "MONTA COMBO CODIGO"
                ' The combo code context keeps button 11 visible but makes it unusable.
                Me.SimpleButton11.Enabled = False

            ' These code, quantity, card, table and transfer contexts also disable button 11. Any
            ' context not listed keeps every button as the designer set it.
            Case "COMPLEMENTO CODIGO", "COMPLEMENTO QTD", "FECHA CONTA MESA", "FECHA CONTA ATENDENTE", "FECHA CONTA PESSOAS", "AGRUPA CARTAO", "DESBLOQUEIO DE LANCAMENTO", "BLOQUEIO DE CARTAO PERDIDO", "TRANSFERENCIA ORIGEM", "TRANSFERENCIA DESTINO"
                Me.SimpleButton11.Enabled = False

        End Select
    End Sub


End Class
