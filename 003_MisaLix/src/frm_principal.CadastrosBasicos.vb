' Handles menu-bar clicks on the main form that open registration, report and purchase screens,
' each behind a permission check. Every handler reads the logged operator's profile from
' PerfildoOperadorLogado and passes it with a screen key to VerificaPermissaoUsuario. On True it
' opens the screen; otherwise it shows an "insufficient access" box and opens nothing. Most
' screens are default form instances, shown only when none of that type is open, made children of
' this window through SetParent, and often sized by Utilitario.AjusteTelaFormMdi. Most failures
' are written through GravaErroGeral, and the handlers share Utilitario and FormChamadaPlanoConta
' with the rest of the program.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens frm_compras_analise for profiles granted the "analise_compra" key. Unlike the other
    ''' buttons here, this screen is modal: a fresh instance is created on each click and the
    ''' handler waits until the user closes it.
    ''' </summary>
    Private Sub BarButtonItem54_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem54.ItemClick
        ' Any exception from the permission check or from the screen is caught below and logged
        ' with ex.Message in both text arguments; the user sees no message.
        Try

            'verifica se usuario tem permissao para acessar menu
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "analise_compra") = True Then

                ' A new instance rather than the default one, so nothing carries over between
                ' clicks. The open-forms check used elsewhere is not needed, because while the
                ' dialog is up the user cannot click the button again.
                Dim frm As New frm_compras_analise
                frm.ShowDialog()
                ' ShowDialog does not dispose the form when it closes, so it is released here. If
                ' ShowDialog throws, this line is skipped and control goes straight to the Catch.
                frm.Dispose()


            Else
                ' Reached whenever the permission check is not True; nothing is opened and the
                ' click ends here.
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_financeiro_conciliacao_caixa for profiles holding the "rel_financeiro_taxa" key.
    ''' There is no Try block in this handler, so an exception from the check or the form setup is
    ''' not logged here and leaves the handler.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        'verifica se usuario tem permissao para ver relatorio
        Dim pflUsuario As String = PerfildoOperadorLogado
        'passa perfil usuario ,tela ,permissao

        If VerificaPermissaoUsuario(pflUsuario, "rel_financeiro_taxa") = True Then
            ' Naming the form by its type uses its Visual Basic default instance. If a form of
            ' that type is already open, the click does nothing at all: the existing window is
            ' neither focused nor restored.
            If Not Application.OpenForms().OfType(Of frm_financeiro_conciliacao_caixa).Any Then
                ' Reading Handle before Show forces the default instance's window to be created.
                ' SetParent then makes the main form's window its parent, so the screen is drawn
                ' inside the main window instead of as a separate top-level window.
                SetParent(frm_financeiro_conciliacao_caixa.Handle, Me.Handle)
                ' Show is non-modal, so the handler returns at once and different screens can be
                ' open side by side.
                frm_financeiro_conciliacao_caixa.Show()
                ' Called only after Show, once the child is already visible inside the main
                ' window; the adjustment itself is decided inside Utilitario.
                Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_conciliacao_caixa)
            End If
        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
        End If

    End Sub


    ''' <summary>
    ''' Same gated, single-instance pattern for frm_relatorio_financeiro_transferenciabancaria under
    ''' the "rel_transferenciabancaria" key. Here it is wrapped in Try, so failures are logged
    ''' instead of leaving the handler.
    ''' </summary>
    Private Sub BarButtonItem55_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem55.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "rel_transferenciabancaria") = True Then
                ' Example: with this report already open, Any returns True, Not turns the
                ' condition False, and the click is silently ignored.
                If Not Application.OpenForms().OfType(Of frm_relatorio_financeiro_transferenciabancaria).Any Then
                    SetParent(frm_relatorio_financeiro_transferenciabancaria.Handle, Me.Handle)
                    frm_relatorio_financeiro_transferenciabancaria.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_financeiro_transferenciabancaria)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_financeiro_acerto_bancario for the "rel_acertosbancarios" key, following
    ''' the same check, reparent and size sequence.
    ''' </summary>
    Private Sub BarButtonItem56_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem56.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "rel_acertosbancarios") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_financeiro_acerto_bancario).Any Then
                    SetParent(frm_relatorio_financeiro_acerto_bancario.Handle, Me.Handle)
                    frm_relatorio_financeiro_acerto_bancario.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_financeiro_acerto_bancario)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_financeiro_descompensacao_contas for the "rel_descompensacaocontas" key.
    ''' Its catch passes ex.Message in both text arguments of GravaErroGeral.
    ''' </summary>
    Private Sub BarButtonItem57_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem57.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "rel_descompensacaocontas") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_financeiro_descompensacao_contas).Any Then
                    SetParent(frm_relatorio_financeiro_descompensacao_contas.Handle, Me.Handle)
                    frm_relatorio_financeiro_descompensacao_contas.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_financeiro_descompensacao_contas)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Maps two keys for the main form: Escape closes it through VoltaTela and Enter is turned into
    ''' a Tab. Other keys fall through the Select Case untouched.
    ''' </summary>
    Private Sub frm_principal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                VoltaTela()
            Case Keys.Enter
                ' SendKeys.Send queues a Tab keystroke, so focus moves to the next control in tab
                ' order. e.Handled is not set, so the Enter event still reaches the focused
                ' control as well.
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Closes this main form itself, not the active child screen, so Escape in the key handler
    ''' dismisses the whole main window.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoque_setor_estoque for the "estoque_relsetorestoque" key, then sizes
    ''' it through Utilitario.
    ''' </summary>
    Private Sub BarButtonItem58_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem58.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "estoque_relsetorestoque") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_estoque_setor_estoque).Any Then
                    SetParent(frm_relatorio_estoque_setor_estoque.Handle, Me.Handle)
                    frm_relatorio_estoque_setor_estoque.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoque_setor_estoque)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_penduras for the "gestor_penduras" key. Access is granted by the key
    ''' string, so renaming the form does not change who can open it.
    ''' </summary>
    Private Sub BarButtonItem60_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem60.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "gestor_penduras") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_penduras).Any Then
                    SetParent(frm_relatorio_penduras.Handle, Me.Handle)
                    frm_relatorio_penduras.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_penduras)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_estoque_producao for the "estoque_relproducao" key.
    ''' </summary>
    Private Sub BarButtonItem59_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem59.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "estoque_relproducao") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_estoque_producao).Any Then
                    SetParent(frm_relatorio_estoque_producao.Handle, Me.Handle)
                    frm_relatorio_estoque_producao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_estoque_producao)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_relatorio_compras_solicitacao for the "compras_solicitacao" key.
    ''' </summary>
    Private Sub BarButtonItem61_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem61.ItemClick
        Try
            'verifica se usuario tem permissao para ver relatorio
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "compras_solicitacao") = True Then
                If Not Application.OpenForms().OfType(Of frm_relatorio_compras_solicitacao).Any Then
                    SetParent(frm_relatorio_compras_solicitacao.Handle, Me.Handle)
                    frm_relatorio_compras_solicitacao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_compras_solicitacao)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this handler to btnCadastroSetorImpressao. It
    ''' opens frm_cadastro_setorImpressao for the "setores_impressao" key.
    ''' </summary>
    Private Sub BarButtonItem63_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroSetorImpressao.ItemClick

        Try
            'verifica se usuario tem permissao para essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "setores_impressao") = True Then

                ' No AjusteTelaFormMdi call follows Show here, so the form is shown inside the
                ' main window with whatever size and position it already has.
                If Not Application.OpenForms().OfType(Of frm_cadastro_setorImpressao).Any Then
                    SetParent(frm_cadastro_setorImpressao.Handle, Me.Handle)
                    frm_cadastro_setorImpressao.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Bound to btnCadastroUnidadeVenda; opens frm_cadunidade for the "cadastro_unidade" key, with
    ''' a slightly different denial text.
    ''' </summary>
    Private Sub BarButtonItem65_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroUnidadeVenda.ItemClick

        Try
            'verifica se usuario tem permissao  essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cadastro_unidade") = True Then
                ' If a unit screen is already open, nothing happens, the same as for the other
                ' screens.
                If Not Application.OpenForms().OfType(Of frm_cadunidade).Any Then

                    SetParent(frm_cadunidade.Handle, Me.Handle)
                    frm_cadunidade.Show()

                End If
            Else
                MsgBox("Acesso insuficiente, operação cancelada !", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Opens Frm_plano_conta_receita_despesa for the "plano_receita" key and records in
    ''' FormChamadaPlanoConta which plan the call is for.
    ''' </summary>
    Private Sub BarButtonItem67_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem67.ItemClick

        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "plano_receita") = True Then

                ' The same form type also serves the BarButtonItem68 button. While it is open from
                ' either button, a click on the other does nothing, and FormChamadaPlanoConta
                ' keeps the value set by the first click.
                If Not Application.OpenForms().OfType(Of Frm_plano_conta_receita_despesa).Any Then
                    SetParent(Frm_plano_conta_receita_despesa.Handle, Me.Handle)
                    ' Assigned before Show, so the shared value is already in place when the form
                    ' is displayed. This value is the only difference between this handler and the
                    ' "plano_despesa" one.
                    FormChamadaPlanoConta = "gw_planoreceita"
                    Frm_plano_conta_receita_despesa.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Twin of the previous handler under the "plano_despesa" key, setting "gw_planodespesa"
    ''' instead.
    ''' </summary>
    Private Sub BarButtonItem68_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem68.ItemClick
        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "plano_despesa") = True Then

                ' Checked before the assignment, so an already open plan form never has its value
                ' overwritten.
                If Not Application.OpenForms().OfType(Of Frm_plano_conta_receita_despesa).Any Then
                    SetParent(Frm_plano_conta_receita_despesa.Handle, Me.Handle)
                    ' Example: a click here with the plan form closed sets "gw_planodespesa" and
                    ' shows the form. A later "plano_receita" click then hits the open-forms
                    ' check, and the value stays "gw_planodespesa".
                    FormChamadaPlanoConta = "gw_planodespesa"
                    Frm_plano_conta_receita_despesa.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_cadastro_grupo_subgrupo for the "cadastro_grupo" key. From here on, the catch
    ''' passes Err.Number and Err.Description instead of the message twice; Visual Basic fills these
    ''' from the caught exception.
    ''' </summary>
    Private Sub BarButtonItem71_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroGrupoSubGrupo.ItemClick
        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cadastro_grupo") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_grupo_subgrupo).Any Then
                    SetParent(frm_cadastro_grupo_subgrupo.Handle, Me.Handle)
                    frm_cadastro_grupo_subgrupo.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_cadastro_banco for the "cad_bancos" key and then sizes it through Utilitario.
    ''' </summary>
    Private Sub BarButtonItem72_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem72.ItemClick

        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cad_bancos") = True Then
                ' Same single-instance guard: a second click while the bank screen is open is
                ' ignored.
                If Not Application.OpenForms().OfType(Of frm_cadastro_banco).Any Then
                    SetParent(frm_cadastro_banco.Handle, Me.Handle)
                    frm_cadastro_banco.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_banco)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Opens frm_cadastro_carteira for the "banco_carteira" key, shown without the sizing call.
    ''' </summary>
    Private Sub BarButtonItem73_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem73.ItemClick
        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "banco_carteira") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_carteira).Any Then
                    SetParent(frm_cadastro_carteira.Handle, Me.Handle)
                    frm_cadastro_carteira.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_cadastro_forma_recebimento_pagamento for the "cadastro_recebimento" key, followed
    ''' by the sizing call.
    ''' </summary>
    Private Sub BarButtonItem74_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem74.ItemClick
        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cadastro_recebimento") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_forma_recebimento_pagamento).Any Then
                    SetParent(frm_cadastro_forma_recebimento_pagamento.Handle, Me.Handle)
                    frm_cadastro_forma_recebimento_pagamento.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_forma_recebimento_pagamento)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to btnCadastroEtiqueta by its Handles clause; opens frm_gerador_codigo_barras for the
    ''' "gerar_codigo_barras" key.
    ''' </summary>
    Private Sub BarButtonItem77_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroEtiqueta.ItemClick

        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "gerar_codigo_barras") = True Then
                If Not Application.OpenForms().OfType(Of frm_gerador_codigo_barras).Any Then
                    SetParent(frm_gerador_codigo_barras.Handle, Me.Handle)
                    frm_gerador_codigo_barras.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_gerador_codigo_barras)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to btnCadastroObservacao; opens frm_cadastro_observacao for the "cad_obs" key without
    ''' sizing it.
    ''' </summary>
    Private Sub BarButtonItem78_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroObservacao.ItemClick

        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cad_obs") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_observacao).Any Then
                    SetParent(frm_cadastro_observacao.Handle, Me.Handle)
                    frm_cadastro_observacao.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to btnCadastroSetorEstoque; opens frm_setor_estoque for the "cad_setorestoque" key
    ''' without sizing it.
    ''' </summary>
    Private Sub BarButtonItem85_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroSetorEstoque.ItemClick

        Try
            'verifica se usuario tem permissao essa etapa
            Dim pflUsuario As String = PerfildoOperadorLogado
            'passa perfil usuario ,tela ,permissao
            If VerificaPermissaoUsuario(pflUsuario, "cad_setorestoque") = True Then

                If Not Application.OpenForms().OfType(Of frm_setor_estoque).Any Then
                    SetParent(frm_setor_estoque.Handle, Me.Handle)
                    frm_setor_estoque.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            'grava erro no banco
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_inventario through Utilitario.AbreFormFilho instead of doing the permission check
    ''' and reparenting inline. It passes this form, the target form, the key "estoque_iventario"
    ''' and True; how those steps run is decided inside that helper.
    ''' </summary>
    Private Sub BarButtonItem86_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem86.ItemClick
        Try
            ' The other handlers call Utilitario without this check, so they depend on it already
            ' existing. Here a cls_utilitarios instance is created on demand and stays in
            ' Utilitario for later calls.
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios
            Utilitario.AbreFormFilho(Me, frm_inventario, "estoque_iventario", True)
        Catch ex As Exception
            ' Errors in this handler are shown to the user in a message box rather than written
            ' through GravaErroGeral.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub
End Class
