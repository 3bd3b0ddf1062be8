' Opens report windows inside the main form when ribbon buttons are clicked, with every handler
' following the same path. Each one asks VerificaPermissaoUsuario whether the logged-in operator's
' profile, PerfildoOperadorLogado, holds that report's permission key. If it does not, the handler
' shows a critical message box. If it does, the handler embeds the report's default form instance
' in this form with the Win32 SetParent call, shows it, and then passes both forms to
' Utilitario.AjusteTelaFormMdi. Some handlers first check Application.OpenForms and do nothing
' when a window of that type is already open, and every handler sends exceptions to GravaErroGeral
' instead of letting them escape the click event.
Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This handler is gated by the key "cadastro_usuarios" and has no OpenForms check. A second
    ''' click while the report is still open reparents and shows the same default instance again
    ''' rather than creating a second window.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try
            ' The result is compared with True, so any other return value takes the Else branch.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_usuarios") = True Then
                ' Reading Handle makes sure the report's window handle exists, so SetParent can
                ' move it under this form before Show makes it visible. Calling it after Show
                ' would let the window appear briefly as a separate top-level window before being
                ' moved.
                SetParent(frm_relatorio_cadOperadores.Handle, Me.Handle)
                frm_relatorio_cadOperadores.Show()
                ' The adjustment runs last, so it receives the child after the child has been
                ' parented and shown.
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadOperadores)
            Else
                ' This branch never references the report form, so the default instance is not
                ' created or touched when access is denied.
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            ' The exception message fills both text arguments and the third argument is Nothing.
            ' Nothing is shown to the operator, so a failed open only leaves a log entry.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to btncomissoes, not BarButtonItem11, which is
    ''' handled by BarButtonItem11_ItemClick_1 below. Access is checked against the key
    ''' "rel_servicostaxa".
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btncomissoes.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_servicostaxa") = True Then
                ' OfType filters the open-form collection by type, so Any is True when any
                ' instance of frm_relatorio_comissoes is open. For example, a second click while
                ' the report is already showing skips SetParent, Show and the adjustment, and
                ' leaves the existing window exactly as it was.
                If Application.OpenForms().OfType(Of frm_relatorio_comissoes).Any = False Then
                    SetParent(frm_relatorio_comissoes.Handle, Me.Handle)
                    frm_relatorio_comissoes.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_comissoes)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler follows the same guarded pattern as the commission report, gated by
    ''' "rel_descontosrealizados".
    ''' </summary>
    Private Sub btndescontos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btndescontos.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_descontosrealizados") = True Then
                ' The check runs before the form name is referenced. When no window is open, the
                ' next line gets the default instance, which Visual Basic creates anew if an
                ' earlier one was closed and disposed.
                If Application.OpenForms().OfType(Of frm_relatorio_descontos).Any = False Then
                    SetParent(frm_relatorio_descontos.Handle, Me.Handle)
                    frm_relatorio_descontos.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_descontos)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This is the handler actually wired to BarButtonItem11. It opens frm_relatorioCadEntregadores
    ''' under the key "rel_entregadores" and, unlike the guarded handlers, re-runs SetParent and
    ''' Show even when the window is already open.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_entregadores") = True Then
                SetParent(frm_relatorioCadEntregadores.Handle, Me.Handle)
                frm_relatorioCadEntregadores.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorioCadEntregadores)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is gated by "rel_couvertmedio" and guarded by the OpenForms check, so repeated
    ''' clicks keep a single frm_relatorio_couvert window inside the main form.
    ''' </summary>
    Private Sub btncouvert_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btncouvert.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_couvertmedio") = True Then
                If Application.OpenForms().OfType(Of frm_relatorio_couvert).Any = False Then
                    SetParent(frm_relatorio_couvert.Handle, Me.Handle)
                    frm_relatorio_couvert.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_couvert)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The class is referenced as frm_relarotio_grupoSubgrupo, spelled that way, in all three
    ''' statements below. Renaming the form means updating each reference together.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            ' This is checked against the key "rel_grupo_subgrupo"; any other key string would
            ' gate this report under a different permission.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_grupo_subgrupo") = True Then
                SetParent(frm_relarotio_grupoSubgrupo.Handle, Me.Handle)
                frm_relarotio_grupoSubgrupo.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relarotio_grupoSubgrupo)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key is "setores_impressao", not a rel_ key, so whoever holds that permission can open
    ''' this report. The path is unguarded, like the operators report.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "setores_impressao") = True Then
                SetParent(frm_relatorio_setoresImpressao.Handle, Me.Handle)
                frm_relatorio_setoresImpressao.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_setoresImpressao)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The key "rel_formasrecebimento" gates frm_relatorio_formaRecebimento with no open-window
    ''' check.
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_formasrecebimento") = True Then
                SetParent(frm_relatorio_formaRecebimento.Handle, Me.Handle)
                frm_relatorio_formaRecebimento.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_formaRecebimento)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The unit report is gated by "cadastro_unidade" rather than a rel_ key.
    ''' </summary>
    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_unidade") = True Then
                SetParent(frm_relatorio_undCompraVenda.Handle, Me.Handle)
                frm_relatorio_undCompraVenda.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_undCompraVenda)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key "rel_lista_observacoes" gates frm_relatorio_cadObservacao; there is no OpenForms
    ''' guard, so a repeat click re-shows the same instance.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_lista_observacoes") = True Then
                SetParent(frm_relatorio_cadObservacao.Handle, Me.Handle)
                frm_relatorio_cadObservacao.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadObservacao)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is gated by "servico_atendimento". The blank lines inside the If block do not
    ''' change its flow, which is the same reparent, show and adjust sequence as the other unguarded
    ''' handlers.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "servico_atendimento") = True Then

                SetParent(frm_relatorio_servicoAtendimento.Handle, Me.Handle)
                frm_relatorio_servicoAtendimento.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_servicoAtendimento)

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key here is "aplicar_desconto", which is different from "rel_descontosrealizados" used
    ''' for frm_relatorio_descontos above. The two discount-related forms can therefore be allowed
    ''' to different profiles.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "aplicar_desconto") = True Then
                SetParent(frm_relatorio_cadDesconto.Handle, Me.Handle)
                frm_relatorio_cadDesconto.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadDesconto)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key "plano_receita" gates frm_relatorio_PlanoReceitaDespesa.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "plano_receita") = True Then
                SetParent(frm_relatorio_PlanoReceitaDespesa.Handle, Me.Handle)
                frm_relatorio_PlanoReceitaDespesa.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_PlanoReceitaDespesa)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key "cad_bancos" gates the bank report, and an already-open window is not checked for
    ''' first.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cad_bancos") = True Then
                SetParent(frm_relatorio_cadBanco.Handle, Me.Handle)
                frm_relatorio_cadBanco.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadBanco)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is guarded by the OpenForms check and gated by "visualizar_cupons". A second
    ''' click while the cupons window is open does nothing, not even bring it forward.
    ''' </summary>
    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "visualizar_cupons") = True Then
                If Application.OpenForms().OfType(Of frm_relatorio_cupons).Any = False Then
                    SetParent(frm_relatorio_cupons.Handle, Me.Handle)
                    frm_relatorio_cupons.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cupons)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' BarButtonItem5 opens frm_relatorio_compras under "compras_relentrada", with the same
    ''' single-window guard as the other guarded reports.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_relentrada") = True Then
                If Application.OpenForms().OfType(Of frm_relatorio_compras).Any = False Then
                    SetParent(frm_relatorio_compras.Handle, Me.Handle)
                    frm_relatorio_compras.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_compras)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The key "cadastro_fornecedores" gates the supplier report, following the unguarded pattern.
    ''' </summary>
    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_fornecedores") = True Then
                SetParent(frm_relatorio_cadFornecedores.Handle, Me.Handle)
                frm_relatorio_cadFornecedores.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadFornecedores)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key "ficha_tecnica" gates frm_relatorio_cadFichaTecnica.
    ''' </summary>
    Private Sub BarButtonItem26_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "ficha_tecnica") = True Then
                SetParent(frm_relatorio_cadFichaTecnica.Handle, Me.Handle)
                frm_relatorio_cadFichaTecnica.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadFichaTecnica)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' BarButtonItem25 is declared before BarButtonItem7 and after BarButtonItem26; the order of
    ''' handlers in this file has no effect on behaviour. The key here is "rel_lista_prod_venda".
    ''' </summary>
    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_lista_prod_venda") = True Then
                SetParent(frm_relatorio_cadProdutosVenda.Handle, Me.Handle)
                frm_relatorio_cadProdutosVenda.Show()
                Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cadProdutosVenda)
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is guarded and gated by "rel_mesasfechadas".
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_mesasfechadas") = True Then
                ' While a frm_relatorio_histMesasFechadas window exists in Application.OpenForms,
                ' clicking again is a no-op, so any filters the operator has set in it are kept.
                If Application.OpenForms().OfType(Of frm_relatorio_histMesasFechadas).Any = False Then
                    SetParent(frm_relatorio_histMesasFechadas.Handle, Me.Handle)
                    frm_relatorio_histMesasFechadas.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_histMesasFechadas)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is guarded and gated by "rel_produtostransferidos", and uses the same
    ''' three-step open as the other history report.
    ''' </summary>
    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_produtostransferidos") = True Then
                If Application.OpenForms().OfType(Of frm_relatorio_histProdTransferido).Any = False Then
                    SetParent(frm_relatorio_histProdTransferido.Handle, Me.Handle)
                    frm_relatorio_histProdTransferido.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_histProdTransferido)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is guarded and gated by "rel_vendasxcompras".
    ''' </summary>
    Private Sub BarButtonItem28_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_vendasxcompras") = True Then
                If Application.OpenForms().OfType(Of frm_relatorio_vendascompras).Any = False Then
                    SetParent(frm_relatorio_vendascompras.Handle, Me.Handle)
                    ' Show comes after SetParent and before the adjustment, the same order as in
                    ' every other handler.
                    frm_relatorio_vendascompras.Show()
                    Call Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_vendascompras)
                End If

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            ' As elsewhere, a failure partway through, for example after SetParent but before the
            ' adjustment, can leave the report parented and visible while only the logged message
            ' records the error.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

End Class
