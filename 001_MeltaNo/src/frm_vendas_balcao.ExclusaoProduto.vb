' Removes an item from the current sale, by row id, either from the counter's temporary table or
' from the table/card movement table, depending on the shared ModuloVendaGeral mode.
' ExcluirProdutoBalcao reads the row, refuses to remove a single member of a combo, and then picks
' a cascade from the row's flags: a combo head with its members, a complement master with its
' children, a crustless pizza flavour with its whole pizza group, or the item alone through
' VendasDeletarItem. Counter rows are logged to gw_balcao_cancelado and then physically deleted.
' Table and card rows are only marked excluido=1, together with time, manager and reason, and
' finalized ones go through dialogs instead. Shared module state (authorization flag, manager,
' reason, exclusion id) is read and reset along the way, and the product list is reloaded at the
' end unless a branch exits early.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraReports.UI
Imports IcBoxClassLibrary
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns a database value into text safe to splice inside quotes in the concatenated SQL below;
    ''' Nothing and DBNull become an empty string instead of raising in CStr.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

    ''' <summary>
    ''' IdBalcao is the row id as text; a non-numeric value skips every query but still falls
    ''' through to the list reload, and so does a mode other than BALCAO, MESA or CARTAO.
    ''' </summary>
    Private Sub ExcluirProdutoBalcao(IdBalcao As String)
        Try
            If IsNumeric(IdBalcao) Then
                Dim dataTable As New DataTable

                Select Case ModuloVendaGeral
                    Case "BALCAO"

                        ' The counter asks for authorization only when the setting is "1";
                        ' FormPrincipalVendas names the action that the profile check is made for.
                        If PedirSenhaCancelamentoBalcao = "1" Then
                            FormPrincipalVendas = "excluir_produto_venda"
                            If VerificaAcessoPerfil(PerfildoOperadorLogado) = False Then
                                Exit Sub
                            End If
                        End If

                        dataTable = MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where id='" & IdBalcao & "'", 1, 30, True)
                        ' A row with id_combo set but no combo value of its own is a combo member;
                        ' it is rejected here, before the cancellation log is written, so no log
                        ' row is left for an item that stays in the sale.
                        If dataTable.Rows.Count > 0 AndAlso Not (dataTable.Rows(0).Item("combo") > 0) AndAlso dataTable.Rows(0).Item("id_combo") > 0 Then
                            MsgBox("Não é possível excluir apenas 1 item do combo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                        ' The id filter makes this return at most the chosen row's product, with
                        ' its quantity and total summed. For a combo head, only the head row is
                        ' logged, not the member rows deleted with it below. A row already marked
                        ' excluido gives no log entry but is still deleted further down.
                        dataTable = MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(total) as total from gw_balcao_temp where idloja='" & Idloja & "' and id='" & IdBalcao & "' and excluido=0 group by codigo_produto", 1, 30, True)
                        If dataTable.Rows.Count > 0 Then


                            ' Every value is written into the cancellation log as text; the order
                            ' number comes from the label caption, or "0" when it is not numeric.
                            For contBanco = 0 To dataTable.Rows.Count - 1
                                'Insert
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_cancelado (idloja,numero_caixa,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,numero_fechamento,codigo_produto,descricao_produto,qtd,valor_unitario,total,numero_pedido) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoUsuarioAbertura) & "','" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeUsuarioAbertura) & "','" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "','" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "','" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "','" & MeltaNo.mdlfuncoesgerais.NumeroFechamentoCaixa & "','" & EscaparSql(dataTable.Rows(contBanco).Item("codigo_produto")) & "','" & EscaparSql(dataTable.Rows(contBanco).Item("descricao_produto")) & "','" & MeltaNo.mdlfuncoesgerais.FormataMoedaMysql(dataTable.Rows(contBanco).Item("qtd")) & "','" & MeltaNo.mdlfuncoesgerais.FormataMoedaMysql(dataTable.Rows(contBanco).Item("unitario")) & "','" & MeltaNo.mdlfuncoesgerais.FormataMoedaMysql(dataTable.Rows(contBanco).Item("total")) & "','" & IIf(IsNumeric(lblnumeropedido.Caption), lblnumeropedido.Caption, "0") & "')", 1, 30, True)

                            Next


                        End If

                        'é combo carregar id

                        dataTable = MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where id='" & IdBalcao & "'", 1, 30, True)
                        ' The row is read again after the log insert to pick the kind of deletion;
                        ' if it is gone, the user is told and the method exits without reloading
                        ' the list.
                        If dataTable.Rows.Count > 0 Then
                            ' A combo head carries its own number in combo, and its members carry
                            ' that same number in id_combo. Example: for a head with combo=12,
                            ' both deletes remove rows with combo='12' and id_combo='12', which is
                            ' the whole combo. These deletes have no idloja filter.
                            If dataTable.Rows(0).Item("combo") > 0 Or dataTable.Rows(0).Item("id_combo") > 0 Then
                                If dataTable.Rows(0).Item("combo") > 0 Then
                                    'excluí todos
                                    MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where combo='" & dataTable.Rows(0).Item("combo") & "'", 1, 30, True)
                                    MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id_combo='" & dataTable.Rows(0).Item("combo") & "'", 1, 30, True)

                                Else
                                    ' Same combo-member refusal as the guard near the start of the
                                    ' method, kept for the case where the row read here differs
                                    ' from the first read.
                                    MsgBox("Não é possível excluir apenas 1 item do combo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End If

                            Else
                                ' A complement master is deleted together with every row whose
                                ' id_master points to its id.
                                If dataTable.Rows(0).Item("complemento") = "1" Then
                                    MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id='" & IdBalcao & "'", 1, 30, True)
                                    MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where id_master='" & IdBalcao & "'", 1, 30, True)

                                ElseIf CDbl(dataTable.Rows(0).Item("id_pizza_master")) > 0 Or CDbl(dataTable.Rows(0).Item("pizza_master")) > 0 Then
                                    ' A pizza part without crust removes the whole pizza group.
                                    ' id_pizza_master wins when it is above zero, otherwise
                                    ' pizza_master is used. Example: id_pizza_master=0 and
                                    ' pizza_master=57 give 57, and both deletes target group 57.
                                    ' Only rows that are not baixa or excluido are touched.
                                    If dataTable.Rows(0).Item("borda") = "0" Then
                                        'qto sem borda é complemento
                                        Dim IdPizzaMaster As Integer = 0
                                        If CDbl(dataTable.Rows(0).Item("id_pizza_master")) > 0 Then
                                            IdPizzaMaster = dataTable.Rows(0).Item("id_pizza_master")
                                        Else
                                            IdPizzaMaster = dataTable.Rows(0).Item("pizza_master")
                                        End If
                                        'excluí todos
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & IdPizzaMaster & "'", 1, 30, True)
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & IdPizzaMaster & "'", 1, 30, True)
                                    Else
                                        'qto com borda é pizza master
                                        If Not VendasDeletarItem(IdBalcao, "BALCAO") Then
                                            MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Gw")
                                        End If
                                    End If

                                Else
                                    If Not VendasDeletarItem(IdBalcao, "BALCAO") Then
                                        MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Gw")
                                    End If

                                End If

                            End If
                        Else
                            MsgBox("Não foi possível selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                    Case "MESA", "CARTAO"
                        ' The row id is stored in shared state before any dialog below is shown.
                        IdExclusaoGeral = IdBalcao
                        dataTable = MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where id='" & IdBalcao & "'", 1, 30, True)
                        If dataTable.Rows.Count > 0 Then
                            ' Finalized table/card items are not updated here directly; removal
                            ' goes through the coupon-exclusion dialog.
                            If dataTable.Rows(0).Item("finalizado") = "1" Then
                                ' While any launch mode is on, a finalized item cannot be removed,
                                ' and the method returns silently without reloading the list.
                                If (ModuloCartaoLancamento = "1") Or (ModuloMesaLancamento = "1") Or ModuloTerminalDeliveryLancamento = "1" Then
                                    Exit Sub
                                End If
                                ' Without the profile permission, the mini keypad dialog must
                                ' authorize. The flag is cleared first, so only a value set during
                                ' this dialog lets the flow continue. It is cleared again
                                ' afterwards, so the grant does not carry over to a later action.
                                If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "excluir_produto_venda") Then
                                    autorizacaoSenha = False
                                    FormPrincipalVendas = "excluir_produto_venda"
                                    frm_miniteclado.ShowDialog()
                                    If autorizacaoSenha = False Then
                                        Exit Sub
                                    End If
                                    autorizacaoSenha = False

                                End If

                                autorizacaoSenha = False
                                ' The flag is reset around the coupon-exclusion dialog as well, so
                                ' an authorization granted just before is not left set once the
                                ' dialog closes.
                                frm_visualiza_cupom_excluir.ShowDialog()
                                autorizacaoSenha = False

                            Else
                                ' When no numeric manager code is present, the operator who opened
                                ' the till is recorded as the manager on the exclusion.
                                If Not IsNumeric(CodigoGerente) Then
                                    CodigoGerente = CodigoUsuarioAbertura
                                    NomeGerente = NomeUsuarioAbertura
                                End If

                                ' These rows are soft-deleted: they stay in gw_mov_mesas with
                                ' excluido=1, the exclusion time, the manager and the reason. The
                                ' same cascade rules as the counter branch decide which rows are
                                ' marked.
                                If dataTable.Rows(0).Item("combo") > 0 Or dataTable.Rows(0).Item("id_combo") > 0 Then
                                    If dataTable.Rows(0).Item("combo") > 0 Then
                                        'excluí todos
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where combo='" & dataTable.Rows(0).Item("combo") & "'", 1, 30, True)
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where id_combo='" & dataTable.Rows(0).Item("combo") & "'", 1, 30, True)
                                    Else
                                        ' A lone combo member is refused without marking anything,
                                        ' and MotivoGeral keeps its value because the clearing
                                        ' line below is skipped.
                                        MsgBox("Não é possível excluir apenas 1 item do combo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                        Exit Sub
                                    End If
                                Else
                                    If dataTable.Rows(0).Item("complemento") = "1" Then
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where id='" & IdBalcao & "'", 1, 30, True)
                                        MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where id_master='" & IdBalcao & "'", 1, 30, True)
                                    ElseIf CDbl(dataTable.Rows(0).Item("id_pizza_master")) > 0 Or CDbl(dataTable.Rows(0).Item("pizza_master")) > 0 Then
                                        If dataTable.Rows(0).Item("borda") = "0" Then
                                            'qto sem borda é complemento
                                            Dim IdPizzaMaster As Integer = 0
                                            If CDbl(dataTable.Rows(0).Item("id_pizza_master")) > 0 Then
                                                IdPizzaMaster = dataTable.Rows(0).Item("id_pizza_master")
                                            Else
                                                IdPizzaMaster = dataTable.Rows(0).Item("pizza_master")
                                            End If
                                            'excluí todos
                                            MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where baixa=0 and excluido=0 and idloja='" & Idloja & "' and id_pizza_master='" & IdPizzaMaster & "'", 1, 30, True)
                                            MeltaNo.mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set excluido=1,datahora_exclusao='" & MeltaNo.mdlfuncoesgerais.ObterDataHoraPadraoMysql & "',cod_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.CodigoGerente) & "',nome_gerente='" & EscaparSql(MeltaNo.mdlfuncoesgerais.NomeGerente) & "',motivo='" & EscaparSql(MeltaNo.mdlfuncoesgerais.MotivoGeral) & "' where baixa=0 and excluido=0 and idloja='" & Idloja & "' and pizza_master='" & IdPizzaMaster & "'", 1, 30, True)

                                        Else
                                            'qto com borda é pizza master
                                            If Not VendasDeletarItem(IdBalcao, ModuloVendaGeral) Then
                                                MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Gw")
                                                Exit Sub
                                            End If

                                        End If
                                    Else
                                        If Not VendasDeletarItem(IdBalcao, ModuloVendaGeral) Then
                                            MsgBox("Ocorreu um erro na exclusão do item!", MsgBoxStyle.Critical, "Gw")
                                            Exit Sub
                                        End If
                                    End If

                                End If
                                ' The reason is cleared only after a completed exclusion, so the
                                ' next exclusion does not reuse it.
                                MotivoGeral = ""
                            End If
                        Else
                            MsgBox("Não foi possível selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                End Select
            End If

            ' Reloads the sold-items list so that the screen matches the rows just deleted or
            ' marked.
            CarregaProdutosVendidos()

        Catch ex As Exception
            ' Any exception, including a failed conversion of a row value, is logged and not shown
            ' to the user, and the list is not reloaded.
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The editor's current text is passed in as the row id; text that is not numeric leads only to
    ''' a list reload.
    ''' </summary>
    Private Sub teste2_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirProdutoBalcao(sender.text)
    End Sub
End Class
