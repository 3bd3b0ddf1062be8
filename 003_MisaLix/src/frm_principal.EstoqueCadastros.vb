' Ribbon button handlers on the main form open stock, purchasing, registry and ticketing child
' forms, switch the active store and log off. Most handlers follow one pattern: check the
' logged-in profile against a permission key with VerificaPermissaoUsuario, do nothing if a form
' of that type is already open, otherwise pass the child's handle and this form's handle to
' SetParent, show the child and, for some forms, call Utilitario.AjusteTelaFormMdi. A few handlers
' instead hand the form and a permission key to Utilitario.AbreFormFilho. Failures go to a message
' box or to GravaErroGeral. Log-off uses FechaFormulario to close child forms before the login
' form is reused.
Imports DevExpress.Utils
Imports GwDllEstoque
Imports DevExpress.XtraBars
Imports System.ComponentModel.Design
Imports DevExpress.XtraEditors
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI


Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting


Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Forms are referenced through their VB default instances, so reading frm_ficha_tecnica.Handle
    ''' creates the window if needed before it reaches SetParent. A second click while the form is
    ''' open does nothing, not even bring it forward.
    ''' </summary>
    Private Sub BarButtonItem87_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCadastroFichaTecnica.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "ficha_tecnica") = True Then

                If Not Application.OpenForms().OfType(Of frm_ficha_tecnica).Any Then

                    SetParent(frm_ficha_tecnica.Handle, Me.Handle)
                    frm_ficha_tecnica.Show()
                    ' Utilitario is used here without a Nothing check, so it must already exist
                    ' when this button is clicked; the AbreFormFilho handlers below create it on
                    ' demand instead.
                    Utilitario.AjusteTelaFormMdi(Me, frm_ficha_tecnica)

                End If

            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex As Exception
            ' Inside a Catch, the VB Err object holds the number and description of the caught
            ' exception, so those are what get logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub BarButtonItem88_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem88.ItemClick
        Try

            ' Creates the shared utility object on first use, so AbreFormFilho can be called even
            ' if nothing has set Utilitario yet.
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios

            ' The form and its permission key go together to AbreFormFilho instead of being
            ' checked here; any exception is shown to the user rather than logged.
            Utilitario.AbreFormFilho(Me, frm_requisicao_mercadoria, "estoque_requisicao", True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem89_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem89.ItemClick
        Try

            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios

            Utilitario.AbreFormFilho(Me, frm_producao, "estoque_producao", True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem90_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem90.ItemClick
        Try

            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios

            Utilitario.AbreFormFilho(Me, frm_transferencia_estoque, "estoque_transferencia", True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem91_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem91.ItemClick
        Try

            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios

            Utilitario.AbreFormFilho(Me, frm_estoque_solicitacao_mercadoria, "solicitacao_mercadoria", True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem92_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem92.ItemClick

        Try
            ' Same check-then-attach pattern as the technical sheet button, keyed on
            ' estoque_fichakardex.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "estoque_fichakardex") = True Then

                If Not Application.OpenForms().OfType(Of frm_ficha_kardex).Any Then

                    SetParent(frm_ficha_kardex.Handle, Me.Handle)
                    frm_ficha_kardex.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_ficha_kardex)
                End If

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub BarButtonItem93_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem93.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_solicitacao") = True Then

                ' No AjusteTelaFormMdi call follows Show for this form or the quotation form
                ' below, unlike the technical sheet and kardex forms.
                If Not Application.OpenForms().OfType(Of frm_solicitacao_compras).Any Then

                    SetParent(frm_solicitacao_compras.Handle, Me.Handle)
                    frm_solicitacao_compras.Show()

                End If

            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub BarButtonItem94_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem94.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_cotacao") = True Then

                If Not Application.OpenForms().OfType(Of frm_cotacao_compras).Any Then

                    SetParent(frm_cotacao_compras.Handle, Me.Handle)
                    frm_cotacao_compras.Show()

                End If

            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub BarButtonItem95_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem95.ItemClick

        ' Delegates to CadastroShowBilheteiro, which holds the permission check and the open
        ' logic.
        CadastroShowBilheteiro()

    End Sub

    Private Sub CadastroShowBilheteiro()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "bilheteiro_gerar_ingresso") = True Then

                ' When the ticketing form is already open, the empty Else leaves it as it is.
                If Not Application.OpenForms().OfType(Of frm_bilheteiro_show).Any Then

                    SetParent(frm_bilheteiro_show.Handle, Me.Handle)
                    frm_bilheteiro_show.Show()

                Else

                End If


            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub BarButtonItem97_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem97.ItemClick

        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_calendarioentrega") = True Then

                ' Same single-instance rule; the empty Else means an already open delivery
                ' calendar is left untouched.
                If Not Application.OpenForms().OfType(Of frm_compras_entrega).Any Then

                    SetParent(frm_compras_entrega.Handle, Me.Handle)
                    frm_compras_entrega.Show()

                Else

                End If

            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles repositoryILUpEditLojas.EditValueChanged
        Try

            ' TryCast yields Nothing when the sender is not a LookUpEdit; the next member access
            ' then throws and the error goes to GravaErroGeral.
            Dim objLUE As LookUpEdit = TryCast(sender, LookUpEdit)

            'Mapeando o valor selecionado
            Dim drv = objLUE.EditValue

            ' EditValue must be a DataRowView, and its first column is taken as the store key: for
            ' a selected row whose ItemArray is (7, "Loja Centro"), 7 is passed. Any other
            ' EditValue type makes CType throw, and the caption below is not updated.
            CarregaEmpresaAtende(CType(drv, DataRowView).Row.ItemArray(0))
            ' The caption is built from Idloja and NomeFantasia after the load call, so it shows
            ' whatever values that call leaves in them.
            Me.Text = "Gestor Web Office - " & Idloja & " | " & NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub FechaFormulario()
        Dim I As Integer
        Try
            ' Walks OpenForms from the last index down because each Close removes a form from the
            ' collection; counting up would shift later forms into already visited indexes and
            ' skip them. With four open forms the loop visits 3, 2, 1, 0.
            For I = My.Application.OpenForms.Count - 1 To 0 Step -1

                ' Keeps the main form and the login form open and skips forms with an empty Name;
                ' VB And evaluates all three comparisons every time.
                If My.Application.OpenForms(I).Name <> "" And
                    My.Application.OpenForms(I).Name <> "frm_principal" And
                    My.Application.OpenForms(I).Name <> "frm_loadsistema" Then
                    My.Application.OpenForms(I).Close()
                End If

            Next
        Catch ex As Exception
            ' An exception ends the loop, so forms not yet reached stay open.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub BarButtonItem76_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCadastroProdutoVenda.ItemClick

        ' The permission result is used directly as the condition, and this handler has no Try
        ' block of its own.
        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_produto") Then

            If Not Application.OpenForms().OfType(Of frm_cadastro_produto_venda).Any Then


                ' The button is disabled while the form is created, shown and adjusted, and
                ' enabled again afterwards, so it cannot be clicked in between.
                btnCadastroProdutoVenda.Enabled = False

                SetParent(frm_cadastro_produto_venda.Handle, Me.Handle)
                frm_cadastro_produto_venda.Show()
                Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_produto_venda)
                btnCadastroProdutoVenda.Enabled = True

            End If

        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")

        End If
    End Sub

    Private Sub btnLogOff_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnLogOff.ItemClick
        Try

            ' On the first log-off the login form is attached and shown; after that the existing
            ' instance is reused.
            If Not Application.OpenForms().OfType(Of frm_loadsistema).Any Then

                SetParent(frm_loadsistema.Handle, Me.Handle)
                frm_loadsistema.Show()
            Else
                ' Child forms are closed first, so only the main and login forms remain before the
                ' login fields are reset.
                FechaFormulario()

                ' Both fields are cleared before the form is made visible, so the previous
                ' operator name and password are not shown; focus then goes to the operator field
                ' for the next login.
                frm_loadsistema.txtoperador.Text = ""
                frm_loadsistema.txtsenha.Text = ""
                frm_loadsistema.Visible = True
                frm_loadsistema.txtoperador.Focus()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnProdutoTabelaPreco_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTabelaPreco.ItemClick
        Try
            ' Same permission-then-single-instance pattern, with no screen adjustment call for the
            ' price table form.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "produto_tabela_preco") = True Then

                If Not Application.OpenForms().OfType(Of frm_produto_tabela_preco).Any Then

                    SetParent(frm_produto_tabela_preco.Handle, Me.Handle)
                    frm_produto_tabela_preco.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnPerfil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPerfil.ItemClick
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_perfil") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_perfil).Any Then

                    SetParent(frm_cadastro_perfil.Handle, Me.Handle)
                    frm_cadastro_perfil.Show()

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            ' This handler logs ex.Message as both arguments instead of the Err number and
            ' description.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    Private Sub btnOperadores_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnOperadores.ItemClick
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_usuarios") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_operadores).Any Then

                    SetParent(frm_cadastro_operadores.Handle, Me.Handle)
                    frm_cadastro_operadores.Show()
                    ' Like the technical sheet handler, this relies on Utilitario already being
                    ' set.
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_operadores)
                End If


            Else

                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnFornecedor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFornecedor.ItemClick
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_fornecedores") = True Then
                ' The supplier form is attached, shown and then adjusted, in that order, matching
                ' the other adjusted forms.
                If Not Application.OpenForms().OfType(Of frm_fornecedores).Any Then

                    SetParent(frm_fornecedores.Handle, Me.Handle)

                    frm_fornecedores.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_fornecedores)

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnEntregadores_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEntregadores.ItemClick
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "entregadores") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_entregadores).Any Then

                    SetParent(frm_cadastro_entregadores.Handle, Me.Handle)
                    frm_cadastro_entregadores.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_entregadores)

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    Private Sub btnMalaDireta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMalaDireta.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "modelo_etiqueta") = True Then

                If Not Application.OpenForms().OfType(Of frm_cadastro_modelo_etiqueta).Any Then

                    SetParent(frm_cadastro_modelo_etiqueta.Handle, Me.Handle)
                    ' The shared FormCadastraEtiqueta value is cleared before Show, so the label
                    ' form opens without a value left by a previous caller.
                    FormCadastraEtiqueta = ""
                    frm_cadastro_modelo_etiqueta.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_modelo_etiqueta)

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnCategoriaCliente_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCategoriaCliente.ItemClick
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_categoria") = True Then
                If Not Application.OpenForms().OfType(Of frm_cadastro_categoriaclientes).Any Then

                    SetParent(frm_cadastro_categoriaclientes.Handle, Me.Handle)

                    frm_cadastro_categoriaclientes.Show()

                End If
            Else

                MsgBox("Acesso insuficiente, operação cancelada !", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            ' Logs ex.Message as both arguments, like the profile handler.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    Private Sub btnSetoresContato_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSetoresContato.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_setor_contato") = True Then
                ' Single-instance guard: an already open contact sectors form is neither reopened
                ' nor activated.
                If Not Application.OpenForms().OfType(Of frm_setores_contato).Any Then
                    SetParent(frm_setores_contato.Handle, Me.Handle)
                    frm_setores_contato.Show()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

End Class
