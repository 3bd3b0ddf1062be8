Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports MySql.Data.MySqlClient

Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every menu handler below follows the same order: check the permission, check that the screen
    ''' is not already open, attach it to this window, then show it. The permission check comes
    ''' first, so a denied operator never causes the screen's window to be created.
    ''' </summary>
    Private Sub btnTipoContato_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoContato.ItemClick

        ' Any error in the steps below is only logged through the VB Err object, which Catch fills
        ' from the exception. The operator sees no message, and the click simply has no visible
        ' effect.
        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_contato") = True Then
                ' The screen is opened only once. If an instance is already in OpenForms, the
                ' click does nothing, and the open window is not activated or brought to the
                ' front.
                If Not Application.OpenForms().OfType(Of frm_tipo_contato).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_tipo_contato.Handle, Me.Handle)
                    'abre a janela
                    frm_tipo_contato.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                ' Leaving here keeps a denied click from reaching any code added after the If
                ' block in future.
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same permission, single-instance and embed steps as the contact type screen, using the key
    ''' "cadastro_tipo_ramoatividade".
    ''' </summary>
    Private Sub btnRamoAtividade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRamoAtividade.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_tipo_ramoatividade") = True Then
                If Not Application.OpenForms().OfType(Of frm_ramo_atividade).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_ramo_atividade.Handle, Me.Handle)
                    'abre a janela
                    frm_ramo_atividade.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reading Handle on the form's default instance creates its window if needed, so SetParent
    ''' gets a real window before Show runs. If that instance was closed earlier, the next reference
    ''' gives a new one.
    ''' </summary>
    Private Sub btnClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClientes.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_cliente") = True Then
                If Not Application.OpenForms().OfType(Of frm_clientes).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_clientes.Handle, Me.Handle)
                    'abre a janela
                    frm_clientes.Show()
                    ' The fit runs after Show, so it acts on the window as it was created and
                    ' embedded.
                    Utilitario.AjusteTelaFormMdi(Me, frm_clientes)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The key literal "cad_desconto" is the only link between this button and the operator's
    ''' profile permission. Changing it changes who can open the screen.
    ''' </summary>
    Private Sub btnCadDescontos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadDescontos.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cad_desconto") = True Then
                If Not Application.OpenForms().OfType(Of frm_desconto).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_desconto.Handle, Me.Handle)
                    'abre a janela
                    frm_desconto.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This button is gated by "cad_impostos" and opens the tax category screen.
    ''' </summary>
    Private Sub BarButtonItem98_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem98.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cad_impostos") = True Then
                If Not Application.OpenForms().OfType(Of frm_categoria_tributacao).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_categoria_tributacao.Handle, Me.Handle)
                    'abre a janela
                    frm_categoria_tributacao.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The CFOP screen is fitted after it is shown, like the customer screen.
    ''' </summary>
    Private Sub btncfop_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btncfop.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cfop") = True Then
                If Not Application.OpenForms().OfType(Of frm_cfop).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_cfop.Handle, Me.Handle)
                    'abre a janela
                    frm_cfop.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cfop)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The NCM screen uses the same steps as the others, with the key "ncm".
    ''' </summary>
    Private Sub btnNcm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNcm.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "ncm") = True Then
                If Not Application.OpenForms().OfType(Of frm_ncm).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_ncm.Handle, Me.Handle)
                    'abre a janela
                    Utilitario.AjusteTelaFormMdi(Me, frm_ncm)
                    ' On this screen the fit runs before Show. The other fitted screens are fitted
                    ' after Show.
                    frm_ncm.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The federal and municipal ISS screen is gated by the key "iss_federal" and is fitted after
    ''' it is shown.
    ''' </summary>
    Private Sub btnIssFederalMunicipal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIssFederalMunicipal.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "iss_federal") = True Then
                If Not Application.OpenForms().OfType(Of frm_cadastro_iss).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_cadastro_iss.Handle, Me.Handle)
                    'abre a janela
                    frm_cadastro_iss.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_iss)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The tax regime screen is not fitted, so it keeps its designed size and position inside this
    ''' window.
    ''' </summary>
    Private Sub btnRegimeTributario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRegimeTributario.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "regime_tributario") = True Then
                If Not Application.OpenForms().OfType(Of frm_regime_tributario).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_regime_tributario.Handle, Me.Handle)
                    'abre a janela
                    frm_regime_tributario.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The operation nature screen is checked against the same "regime_tributario" key as the tax
    ''' regime screen. Granting or removing that permission therefore affects both screens together.
    ''' </summary>
    Private Sub btnNaturezaOperacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNaturezaOperacao.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "regime_tributario") = True Then
                If Not Application.OpenForms().OfType(Of frm_natureza_operacao).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_natureza_operacao.Handle, Me.Handle)
                    'abre a janela
                    frm_natureza_operacao.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The purchase request screen is gated by "compras_solicitacao" and fitted after Show.
    ''' </summary>
    Private Sub btnComprasSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasSolicitacao.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_solicitacao") = True Then
                If Not Application.OpenForms().OfType(Of frm_solicitacao_compras).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_solicitacao_compras.Handle, Me.Handle)
                    'abre a janela
                    frm_solicitacao_compras.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_solicitacao_compras)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The quote screen is gated by "compras_cotacao" and fitted after Show.
    ''' </summary>
    Private Sub btnComprasCotacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasCotacao.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_cotacao") = True Then
                If Not Application.OpenForms().OfType(Of frm_cotacao_compras).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_cotacao_compras.Handle, Me.Handle)
                    'abre a janela
                    frm_cotacao_compras.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cotacao_compras)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The delivery calendar screen is gated by "compras_calendarioentrega". The window it opens is
    ''' frm_compras_entrega.
    ''' </summary>
    Private Sub btnComprasCalendario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasCalendario.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_calendarioentrega") = True Then
                If Not Application.OpenForms().OfType(Of frm_compras_entrega).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_compras_entrega.Handle, Me.Handle)
                    'abre a janela
                    frm_compras_entrega.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_compras_entrega)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Invoice entry is gated by "compras_entrada". Only one instance can be open at a time, even
    ''' when several invoices are being entered.
    ''' </summary>
    Private Sub btnEntradaNotaFiscal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntradaNotaFiscal.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_entrada") = True Then
                If Not Application.OpenForms().OfType(Of frm_compras_entrada_nota).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_compras_entrada_nota.Handle, Me.Handle)
                    'abre a janela
                    frm_compras_entrada_nota.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_compras_entrada_nota)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The holiday screen is gated by "feriados" and is not fitted after it is shown.
    ''' </summary>
    Private Sub btnBarItemFeriados_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarItemFeriados.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "feriados") = True Then
                If Not Application.OpenForms().OfType(Of frm_feriados).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_feriados.Handle, Me.Handle)
                    'abre a janela
                    frm_feriados.Show()
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The NF-e manager screen is gated by "compras_gerenciador" and fitted after Show.
    ''' </summary>
    Private Sub btnComprasGestorNfe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasGestorNfe.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_gerenciador") = True Then
                If Not Application.OpenForms().OfType(Of frm_compras_gestor).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_compras_gestor.Handle, Me.Handle)
                    'abre a janela
                    frm_compras_gestor.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_compras_gestor)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Account entry is gated by "financeiro_lancarconta". The screen is embedded through SetParent
    ''' and MdiParent is never set, so it does not appear in this form's MdiChildren.
    ''' </summary>
    Private Sub btnGerenciamentoConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerenciamentoConta.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "financeiro_lancarconta") = True Then
                If Not Application.OpenForms().OfType(Of frm_financeiro_contas).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_financeiro_contas.Handle, Me.Handle)
                    'abre a janela
                    frm_financeiro_contas.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_contas)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Cash reconciliation is gated by "financeiro_conciliarcaixa" and fitted after Show.
    ''' </summary>
    Private Sub btnFinanceiro_Concilia_Caixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinanceiro_Concilia_Caixa.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "financeiro_conciliarcaixa") = True Then
                If Not Application.OpenForms().OfType(Of frm_financeiro_concilia_caixa).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_financeiro_concilia_caixa.Handle, Me.Handle)
                    'abre a janela
                    frm_financeiro_concilia_caixa.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_concilia_caixa)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Cash flow is gated by "financeiro_fluxocaixa". An error while opening it is only logged, as
    ''' in the other handlers.
    ''' </summary>
    Private Sub btnFluxoCaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFluxoCaixa.ItemClick

        Try
            'sobrescrevendo o metodo do click do botão
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "financeiro_fluxocaixa") = True Then
                If Not Application.OpenForms().OfType(Of frm_financeiro_fluxo_caixa).Any Then
                    'passa a janela para modo filha
                    SetParent(frm_financeiro_fluxo_caixa.Handle, Me.Handle)
                    'abre a janela
                    frm_financeiro_fluxo_caixa.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_fluxo_caixa)
                End If
            Else
                'mensagem de problema de acesso
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
        Catch
            'gravando erro do sistema
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
