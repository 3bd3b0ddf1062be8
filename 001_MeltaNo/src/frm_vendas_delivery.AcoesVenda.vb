' Handles the operator actions on the delivery sales screen: discount or surcharge, removing a
' sold item, item notes, the cash drawer, the fiscal menu, tabs, receipts, extra change and
' resetting the control number. Most actions follow the same pattern. They check a guard such as
' ExisteVendaAberta or the module flags, then set FormPrincipalVendas and call
' VerificaAcessoPerfil, then open a modal form. Shared globals (FormPrincipalVendas,
' NumeroPedidoBaseGeral, autorizacaoSenha, MotivoGeral) carry context into those forms, so they
' are set before ShowDialog and cleared afterwards. Removing an item runs CancelaUltimoItem, then
' ExcluirProdutoBalcao, then CarregaProdutosVendidos to refresh the grid.
Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Used only inside AbreObservacao, where it is created fresh and set back to Nothing once the
    ''' group and subgroup have been copied out.
    ''' </summary>
    Dim cadastroProduto As cls_cadastro_produtos
    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull; otherwise MySqlHelper.EscapeString escapes
    ''' quote characters, so the value can sit between the single quotes of the SQL strings built in
    ''' this class.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor.ToString)
    End Function
    ''' <summary>
    ''' Only runs when the product total label holds a number greater than zero, so an empty or zero
    ''' sale never opens the discount screen.
    ''' </summary>
    Private Sub AbreDescontoAcrescimo()
        Try
            If Not IsNumeric(lbltotalprodutos.Text) Then

                Exit Sub
            End If
            If CDbl(lbltotalprodutos.Text) <= 0 Then

                Exit Sub
            End If
            FormPrincipalVendas = "aplicar_desconto"

            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                ' The order number is exposed globally only for the duration of
                ' DescontoAcrescimoVenda and is cleared right after, so later screens do not pick
                ' up a stale order.
                NumeroPedidoBaseGeral = lblnumeropedido.Caption
                DescontoAcrescimoVenda("TELA DELIVERY", ModuloVendaGeral, lblnumeropedido.Caption, True)
                NumeroPedidoBaseGeral = ""
            End If
            ' The grid is reloaded even when the profile check fails.
            CarregaProdutosVendidos()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the row that is focused in the sold-items grid, whichever row that is. It needs a
    ''' numeric order number and at least one row; the focused row's id is passed on to
    ''' ExcluirProdutoBalcao.
    ''' </summary>
    Private Sub CancelaUltimoItem()
        Try
            If IsNumeric(lblnumeropedido.Caption) Then
                Dim DtLinha As DataRow
                Dim idLinha As String

                If grdViewVendidos.RowCount > 0 Then
                    DtLinha = grdViewVendidos.GetFocusedDataRow
                    If Not IsNothing(DtLinha) Then
                        idLinha = DtLinha("id").ToString
                        ExcluirProdutoBalcao(idLinha)
                        CarregaProdutosVendidos()
                    End If
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only the DELIVERY module does anything; for any other module it just reloads the grid. The
    ''' row is read by id. Finalized rows go through authorization and the receipt exclusion form.
    ''' Open rows are marked excluido=1 with manager data, cascading to combos, complements or pizza
    ''' groups.
    ''' </summary>
    Private Sub ExcluirProdutoBalcao(ByVal IdBalcao As String)
        Try
            If IsNumeric(IdBalcao) Then
                Dim Dt As New DataTable
                Dim StrModulo As String
                StrModulo = ModuloVendaGeral
                Select Case StrModulo
                    Case "DELIVERY"

                        ' Global id set before the dialogs below are opened.
                        IdExclusaoGeral = IdBalcao
                        Dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where id='" & IdBalcao & "'", 1, 30, True)
                        If Dt.Rows.Count > 0 Then
                            If Dt.Rows(0)("finalizado") = "1" Then
                                ' Without the excluir_produto_venda permission, the keypad form
                                ' must leave autorizacaoSenha True, or the removal stops with no
                                ' grid reload.
                                If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "excluir_produto_venda") Then
                                    autorizacaoSenha = False
                                    FormPrincipalVendas = "excluir_produto_venda"
                                    frm_miniteclado.ShowDialog()
                                    If autorizacaoSenha = False Then
                                        Exit Sub
                                    End If
                                    autorizacaoSenha = False
                                End If
                                ' The flag is reset both before and after the receipt exclusion
                                ' form, so an authorization does not carry over to a later action.
                                autorizacaoSenha = False
                                frm_visualiza_cupom_excluir.ShowDialog()
                                autorizacaoSenha = False
                                Dim strnumeropedido As String
                                strnumeropedido = Dt.Rows(0)("numero_pedido")
                                ' After the receipt exclusion form, this checks whether the order
                                ' still has rows in this store that are neither deleted nor
                                ' settled.
                                Dt = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & EscapaSql(strnumeropedido) & "'", 1, 30, True)
                                ' With no such rows left, the order's unsettled payment records
                                ' are deleted and a new sale is started.
                                If Dt.Rows.Count <= 0 Then
                                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_pagamento_delivery_local where numero_pedido='" & EscapaSql(strnumeropedido) & "' and baixa=0 and idloja='" & Idloja & "'", 1, 30, True)
                                    NovaVenda()
                                End If

                            Else

                                ' When no numeric manager code is set, the audit fields fall back
                                ' to the opening user's code and name.
                                If Not IsNumeric(CodigoGerente) Then
                                    CodigoGerente = CodigoUsuarioAbertura
                                    NomeGerente = NomeUsuarioAbertura
                                End If

                                ' combo takes precedence over id_combo. For example, combo=0 and
                                ' id_combo=12 give idcombo=12, and the two updates then exclude
                                ' every row whose combo or id_combo equals 12. These updates are
                                ' not filtered by store or by baixa.
                                If (Dt.Rows(0)("combo") > 0 Or Dt.Rows(0)("id_combo") > 0) Then
                                    Dim idcombo As Integer = 0
                                    If Dt.Rows(0)("combo") > 0 Then
                                        idcombo = Dt.Rows(0)("combo")
                                    Else
                                        idcombo = Dt.Rows(0)("id_combo")
                                    End If
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where combo='" & idcombo & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where id_combo='" & idcombo & "'", 1, 30, True)
                                ElseIf Dt.Rows(0)("complemento") = "1" Then
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where id='" & IdBalcao & "'", 1, 30, True)
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where idmaster='" & IdBalcao & "'", 1, 30, True)
                                ElseIf CDbl(Dt.Rows(0)("id_pizza_master")) > 0 Or CDbl(Dt.Rows(0)("pizza_master")) > 0 Then
                                    Dim IdPizzaMaster As Integer
                                    If Dt.Rows(0)("borda") = "0" Then
                                        IdPizzaMaster = 0

                                        If CDbl(Dt.Rows(0)("id_pizza_master")) > 0 Then
                                            IdPizzaMaster = Dt.Rows(0)("id_pizza_master")
                                        Else
                                            IdPizzaMaster = Dt.Rows(0)("pizza_master")
                                        End If


                                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & IdPizzaMaster & "'", 1, 30, True)
                                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set excluido=1,datahora_excluido='" & ObterDataHoraPadraoMysql() & "',cod_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',motivo='" & EscapaSql(MotivoGeral) & "' where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & IdPizzaMaster & "'", 1, 30, True)
                                    Else

                                        ' On failure it shows a message and leaves before the grid
                                        ' reload.
                                        If Not VendasDeletarItem(IdBalcao, ModuloVendaGeral) Then
                                            MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Cydarel")
                                            Exit Sub
                                        End If

                                    End If

                                Else
                                    If Not VendasDeletarItem(IdBalcao, ModuloVendaGeral) Then
                                        MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Cydarel")
                                        Exit Sub
                                    End If

                                End If

                                ' The reason is cleared once an open item has been excluded, so
                                ' the next exclusion does not reuse it.
                                MotivoGeral = ""

                            End If

                        Else
                            ' A missing row cancels the operation without reloading the grid.
                            MsgBox("Não foi possível selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End If

                End Select

            End If
            ' Reached for non-delivery modules and after the successful delivery paths.
            CarregaProdutosVendidos()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' The fiscal menu is blocked while a sale is open.
    ''' </summary>
    Private Sub MenuFiscal()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            frm_menufiscal.ShowDialog()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the previous note state before picking the product. A numeric code typed in txtcodigo
    ''' takes precedence and leaves IdCodigoObservacao empty. Otherwise the focused grid row
    ''' supplies both the row id and the product code.
    ''' </summary>
    Private Sub AbreObservacao()
        Try
            StrObsProdutoLancamento = ""
            ConfiguracaoSistema.Observacao.SubGrupo = ""
            ConfiguracaoSistema.Observacao.Grupo = ""
            IdCodigoObservacao = ""
            cadastroProduto = New cls_cadastro_produtos

            If IsNumeric(txtcodigo.Text) Then
                IdCodigoObservacao = ""
                cadastroProduto.CodigoProduto = txtcodigo.Text
            Else
                If grdViewVendidos.DataRowCount > 0 Then
                    Dim DtLinha As DataRow
                    DtLinha = grdViewVendidos.GetFocusedDataRow
                    IdCodigoObservacao = DtLinha("id").ToString
                    ' CDbl throws on a non-numeric code; the Catch below logs it and no note form
                    ' opens.
                    cadastroProduto.CodigoProduto = CDbl(DtLinha("Código").ToString)
                End If
            End If

            ' The group and subgroup are loaded only for a positive code, so that the notes form
            ' can use them.
            If cadastroProduto.CodigoProduto > 0 Then
                cadastroProduto.IdLojaCadastro = Idloja
                cadastroProduto.CarregaVariaveisProduto()
                ConfiguracaoSistema.Observacao.SubGrupo = cadastroProduto.SubGrupo
                ConfiguracaoSistema.Observacao.Grupo = cadastroProduto.Grupo
            End If
            cadastroProduto = Nothing
            ' Both globals receive the same key before the notes form is shown.
            FormularioSolicitadoPadrao = "VENDA BALCAO OBS"
            FormTecladoVirtual = "VENDA BALCAO OBS"
            frm_observacao.ShowDialog()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub AbreGavetaDinheiro()
        Try
            ' Skipped when the card, table or delivery-terminal launch flag is "1"; on a drawer
            ' failure the ECF return message is shown.
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If Not mdlecf.EcfAbreGaveta Then
                MsgBox("Ocorreu um erro no comando para abrir o ecf segue o retorno:" & vbCrLf & mdlecf.EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same module-flag guard as the cash drawer, and is also blocked while a sale is
    ''' open.
    ''' </summary>
    Private Sub ControlePendura()
        Try

            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            frm_pendura_controle.ShowDialog()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' For a numeric order, payment is refused while products are still pending. Otherwise the
    ''' control number from lblnumerocontrole, not the order number, is passed on through
    ''' NumeroPedidoBaseGeral.
    ''' </summary>
    Private Sub RecebimentoDelivery()
        Try
            FormBaseRecebimento = ModuloVendaGeral
            If IsNumeric(lblnumeropedido.Caption) Then
                If VendasDeliveryExisteProdutosPendentes(lblnumeropedido.Caption) Then
                    MsgBox("Necessário finalizar o pedido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
                NumeroPedidoBaseGeral = lblnumerocontrole.Caption
            Else
                NumeroPedidoBaseGeral = ""
            End If
            frm_vendas_recebimento.ShowDialog()
            ' Both globals are cleared and a new sale is started after the receipt form closes,
            ' whatever happened inside it.
            FormBaseRecebimento = ""
            NumeroPedidoBaseGeral = ""
            NovaVenda()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Blocked while a sale is open; the cancellation form is opened with an empty argument.
    ''' </summary>
    Private Sub CancelarCupom()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "cancelar_ultimocupom"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                AbreFormCancelamentoCupom("")
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same guard and profile check as the other actions; a new receipt viewer instance is created
    ''' on each call.
    ''' </summary>
    Private Sub VisualizarCupons()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "visualizar_cupons"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                Dim frm As New frm_visualizar_cupom
                frm.ShowDialog()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the change-control form only when no sale is open and the profile check passes.
    ''' </summary>
    Private Sub TrocoExtra()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "incluir_troco"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) Then
                frm_controle_troco.ShowDialog()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Needs no open sale plus explicit confirmation; the dialog defaults to the No button, so
    ''' pressing Enter aborts the reset.
    ''' </summary>
    Private Sub ZeraSenha()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            If MsgBox("Você confirma o zeramento do numero de controle?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If
            ZerarNumeroControleDelivery()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
