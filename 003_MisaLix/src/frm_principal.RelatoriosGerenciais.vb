' Ribbon button handlers on the main form open report and management screens. Every handler
' follows one path: ask VerificaPermissaoUsuario whether the logged-in operator's profile,
' PerfildoOperadorLogado, holds a named permission key. If it does and no form of the target type
' is already open, the form's default instance is reparented into the main window with SetParent,
' shown, and then sized by Utilitario.AjusteTelaFormMdi. Denied access shows a critical message
' box and opens nothing, and any exception is caught and handed to GravaErroGeral so it never
' leaves the click event. One handler instead shows a new instance of its form modally.
Imports DevExpress.XtraBars.Ribbon

Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens frm_relatorio_hitMesaCartaoReabertos under the rel_reaberturamesa key; the MDI-style
    ''' handlers below repeat this exact sequence and change only the key string and the form type.
    ''' </summary>
    Private Sub BarButtonItem29_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        Try
            ' Only a True result opens the form; any other return value falls to the Else branch
            ' and the denial message.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_reaberturamesa") = True Then
                ' The test is by type over Application.OpenForms, so clicking again while the
                ' report is open does nothing: it neither creates a second copy nor brings the
                ' open one to the front.
                If Not Application.OpenForms.OfType(Of frm_relatorio_hitMesaCartaoReabertos).Any Then
                    ' Naming the form by its class uses the VB default instance, so reading Handle
                    ' here creates that instance and its window if they do not exist yet;
                    ' reparenting before Show makes the window first appear inside the main form
                    ' rather than as a separate top-level window.
                    SetParent(frm_relatorio_hitMesaCartaoReabertos.Handle, Me.Handle)
                    ' Show is non-modal, so the handler returns at once and the report stays
                    ' usable alongside the main form.
                    frm_relatorio_hitMesaCartaoReabertos.Show()
                    ' Layout is adjusted after Show, once the child is visible inside its new
                    ' parent; it receives both the main form and the child.
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_hitMesaCartaoReabertos)
                End If
            Else
                ' Denial leaves the handler before the form is referenced, so no default instance
                ' is created for an operator who lacks the key.
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            ' The exception message is passed as both arguments, so the log receives the same text
            ' twice and not the exception type or stack trace.
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_histDescontoRealizado under rel_descontosrealizados, using the same
    ''' open-once, reparent, show and adjust steps.
    ''' </summary>
    Private Sub BarButtonItem30_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_descontosrealizados") = True Then

                ' After the user closes the report its default instance is disposed and drops out
                ' of OpenForms, so the next click passes this test and gets a fresh instance.
                If Not Application.OpenForms.OfType(Of frm_relatorio_histDescontoRealizado).Any Then

                    SetParent(frm_relatorio_histDescontoRealizado.Handle, Me.Handle)
                    frm_relatorio_histDescontoRealizado.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_histDescontoRealizado)

                End If

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_balancete under the rel_balanco key.
    ''' </summary>
    Private Sub BarButtonItem31_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_balanco") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_balancete).Any Then
                    SetParent(frm_relatorio_balancete.Handle, Me.Handle)
                    frm_relatorio_balancete.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_balancete)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoquetransferencia under rel_transferecia_estoque; the key is passed
    ''' exactly as spelled here, so any change to the string changes which permission is checked.
    ''' </summary>
    Private Sub BarButtonItem35_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem35.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_transferecia_estoque") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_estoquetransferencia).Any Then
                    SetParent(frm_relatorio_estoquetransferencia.Handle, Me.Handle)
                    frm_relatorio_estoquetransferencia.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoquetransferencia)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoque_posicao, but the gate is the estoque_relproducao key, so the key
    ''' name does not follow the form name and whoever holds that key gets this screen.
    ''' </summary>
    Private Sub BarButtonItem34_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem34.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "estoque_relproducao") = True Then

                If Not Application.OpenForms.OfType(Of frm_relatorio_estoque_posicao).Any Then
                    SetParent(frm_relatorio_estoque_posicao.Handle, Me.Handle)
                    frm_relatorio_estoque_posicao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoque_posicao)

                End If

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_financeiro_dre under config_dre.
    ''' </summary>
    Private Sub BarButtonItem32_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "config_dre") = True Then
                If Not Application.OpenForms.OfType(Of frm_financeiro_dre).Any Then
                    SetParent(frm_financeiro_dre.Handle, Me.Handle)
                    frm_financeiro_dre.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_dre)
                End If
            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoque_inventario under estoque_reliventario, spelled as written.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "estoque_reliventario") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_estoque_inventario).Any Then
                    SetParent(frm_relatorio_estoque_inventario.Handle, Me.Handle)
                    frm_relatorio_estoque_inventario.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoque_inventario)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoque_requisicao_mercadoria under estoque_relrequisicao.
    ''' </summary>
    Private Sub BarButtonItem33_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "estoque_relrequisicao") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_estoque_requisicao_mercadoria).Any Then
                    SetParent(frm_relatorio_estoque_requisicao_mercadoria.Handle, Me.Handle)
                    frm_relatorio_estoque_requisicao_mercadoria.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoque_requisicao_mercadoria)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_fatconciliado under rel_recebimentos, the same key that guards the
    ''' BarButtonItem52 dialog, so granting or removing it affects both buttons together.
    ''' </summary>
    Private Sub BarButtonItem39_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_recebimentos") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_fatconciliado).Any Then
                    SetParent(frm_relatorio_fatconciliado.Handle, Me.Handle)
                    frm_relatorio_fatconciliado.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_fatconciliado)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_contas under rel_gerenciamentoconta.
    ''' </summary>
    Private Sub BarButtonItem40_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_gerenciamentoconta") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_contas).Any Then
                    SetParent(frm_relatorio_contas.Handle, Me.Handle)
                    frm_relatorio_contas.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_contas)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_pontoesquilibrio under ponto_equilibrio.
    ''' </summary>
    Private Sub BarButtonItem41_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem41.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "ponto_equilibrio") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_pontoesquilibrio).Any Then
                    SetParent(frm_relatorio_pontoesquilibrio.Handle, Me.Handle)
                    frm_relatorio_pontoesquilibrio.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_pontoesquilibrio)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one logs through the VB Err object, which is filled
            ' from the exception being handled inside a Catch block; the first argument is
            ' therefore the numeric error code instead of the message text.
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_markup under the markup key.
    ''' </summary>
    Private Sub BarButtonItem42_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "markup") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_markup).Any Then
                    SetParent(frm_relatorio_markup.Handle, Me.Handle)
                    frm_relatorio_markup.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_markup)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_hitPagRetiradaCxa under rel_pagamentoretirada.
    ''' </summary>
    Private Sub BarButtonItem46_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem46.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_pagamentoretirada") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_hitPagRetiradaCxa).Any Then
                    SetParent(frm_relatorio_hitPagRetiradaCxa.Handle, Me.Handle)
                    frm_relatorio_hitPagRetiradaCxa.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_hitPagRetiradaCxa)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_histTrocoextra under rel_trocoextra.
    ''' </summary>
    Private Sub BarButtonItem47_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem47.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_trocoextra") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_histTrocoextra).Any Then
                    SetParent(frm_relatorio_histTrocoextra.Handle, Me.Handle)
                    frm_relatorio_histTrocoextra.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_histTrocoextra)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_histProdExcluido under rel_produtoscancelados.
    ''' </summary>
    Private Sub BarButtonItem48_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem48.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_produtoscancelados") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_histProdExcluido).Any Then
                    SetParent(frm_relatorio_histProdExcluido.Handle, Me.Handle)
                    frm_relatorio_histProdExcluido.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_histProdExcluido)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_cortesia under relatorio_cortesia; this key uses a different prefix from
    ''' most rel_ keys, so it must be granted under that exact name.
    ''' </summary>
    Private Sub BarButtonItem49_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem49.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "relatorio_cortesia") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_cortesia).Any Then
                    SetParent(frm_relatorio_cortesia.Handle, Me.Handle)
                    frm_relatorio_cortesia.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_cortesia)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_compras_cotacao under compras_relcotacao.
    ''' </summary>
    Private Sub BarButtonItem50_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem50.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_relcotacao") = True Then
                If Not Application.OpenForms.OfType(Of frm_relatorio_compras_cotacao).Any Then
                    SetParent(frm_relatorio_compras_cotacao.Handle, Me.Handle)
                    frm_relatorio_compras_cotacao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_compras_cotacao)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_financeiro_reltaxas under rel_financeiro_taxa.
    ''' </summary>
    Private Sub BarButtonItem51_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem51.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_financeiro_taxa") = True Then
                If Not Application.OpenForms.OfType(Of frm_financeiro_reltaxas).Any Then
                    SetParent(frm_financeiro_reltaxas.Handle, Me.Handle)
                    frm_financeiro_reltaxas.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_reltaxas)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the others, this handler opens frm_financeiro_fatanomes as a modal dialog on a new
    ''' instance each click, with no SetParent, no OpenForms check and no layout adjustment; while
    ''' the dialog is up the main form cannot take input, so a second copy cannot be started from
    ''' the ribbon.
    ''' </summary>
    Private Sub BarButtonItem52_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem52.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "rel_recebimentos") = True Then
                ' A local instance is used instead of the default one, so each opening starts from
                ' a newly constructed form.
                Dim frm As New frm_financeiro_fatanomes
                ' ShowDialog returns only when the dialog closes, so Dispose on the next line runs
                ' after the user is done and the instance is never reused.
                frm.ShowDialog()
                frm.Dispose()
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_resumo_movimento under resumo_movimento, following the same default-instance
    ''' sequence as the report handlers above.
    ''' </summary>
    Private Sub BarButtonItem53_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem53.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "resumo_movimento") = True Then
                If Not Application.OpenForms.OfType(Of frm_resumo_movimento).Any Then
                    SetParent(frm_resumo_movimento.Handle, Me.Handle)
                    frm_resumo_movimento.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_resumo_movimento)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub

End Class
