''' <summary>
''' Lists bank records in a DevExpress grid so that the user can pick one and send its code, and for
''' some callers its name, back to whichever form opened this one. The global
''' FormularioSolicitadoPadrao is set by the caller and decides which form receives the values. On
''' load, the columns are built first and then the data is bound through the shared Banco instance.
''' Enter, double-click, F5 or a toolbar button all run the same transfer routine, which then closes
''' the form. F3 opens a registration dialog for a new bank and reloads the grid afterwards, and
''' every routine sends exceptions to GravaErroGeral instead of letting them propagate.
''' </summary>
Public Class frm_selecao_banco
    ''' <summary>
    ''' Form-level instance used for every grid load, so IdLojaCadastro set on it stays in place
    ''' between reloads.
    ''' </summary>
    Dim Banco As New cls_cadastro_bancos
#Region "Rotinas da Grid"
    ''' <summary>
    ''' Defines four columns with the captions Código, Nome, Data Atualização and Operador; only the
    ''' Código call passes True in the third argument and FormatType.Numeric.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            '******************************************************************************************************************************************************************************************************************************
            'Codigo do Banco
            '******************************************************************************************************************************************************************************************************************************
            CriaColunaGridGeral(grdViewBanco, grdControlBanco, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0R, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            '******************************************************************************************************************************************************************************************************************************
            'Nome da Conta
            '******************************************************************************************************************************************************************************************************************************
            CriaColunaGridGeral(grdViewBanco, grdControlBanco, False, "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            '******************************************************************************************************************************************************************************************************************************
            'Data da Ultima Alteração
            '******************************************************************************************************************************************************************************************************************************
            CriaColunaGridGeral(grdViewBanco, grdControlBanco, False, "Data Atualização", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            '******************************************************************************************************************************************************************************************************************************
            'Operador da Ultima Alteração
            '******************************************************************************************************************************************************************************************************************************
            CriaColunaGridGeral(grdViewBanco, grdControlBanco, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Called on load and again after a new bank is registered, so the list reflects the new
    ''' record.
    ''' </summary>
    Sub CarregaInformacaoGrid()
        Try
            '*****************************************************************************************************************
            'Carrega a grid
            '*****************************************************************************************************************
            Banco.IdLojaCadastro = Idloja
            ' The returned data must contain columns named Código and Nome, because the transfer
            ' routine reads them from the focused DataRow by those names.
            grdControlBanco.DataSource = Banco.CarregaInformacoesGrid(True, False)
            grdViewBanco.BestFitColumns()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies values from the focused row into the requesting form and then closes this form. If
    ''' the grid is empty or no data row is focused, nothing is copied and the form stays open.
    ''' </summary>
    Sub CarregaInformacaoFormSolicitado()
        Try
            If grdViewBanco.RowCount > 0 Then
                ' GetFocusedDataRow can return Nothing, so the check below keeps the routine from
                ' reading a missing row.
                Dim row As DataRow = grdViewBanco.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    ' The match is on exact strings; a value that fits no Case copies nothing, but
                    ' VoltaTela below still closes the form.
                    Select Case FormularioSolicitadoPadrao
                        Case "ORCAMENTO LANCAMENTO DE CONTA"
                            ' This and the other With blocks write to the default instance of each
                            ' target form, so the values land on the instance the caller is
                            ' showing only if the caller uses that default instance.
                            With frm_orcamento_receita_despesa
                                .txtCodigoBanco.Text = row("Código").ToString
                                .lblNomeBanco.Text = row("Nome").ToString
                            End With
                        Case "FINANCEIRO CONCILIACAO FATURAMENTO"
                            With frm_financeiro_faturamento
                                ' The two conciliation callers receive the bank code in
                                ' IdFormaRecebimento rather than in a text box, and neither
                                ' receives the name.
                                .IdFormaRecebimento = row("Código").ToString
                            End With
                        Case "FORNECEDORES CADASTRO"
                            With frm_fornecedores
                                .txtCodigoBanco.Text = row("Código").ToString
                            End With
                        Case "FINANCEIRO LANCAMENTO DE CONTA ALTERACAO"
                            With frm_financeiro_edita_contas
                                .txtCodigoBanco.Text = row("Código").ToString
                            End With
                        Case "FINANCEIRO ACERTO DE SALDO"
                            With frm_financeiro_acerto_saldo
                                .txtCodigoBanco.Text = row("Código").ToString
                            End With
                        Case "FINANCEIRO LANCAMENTO DE CONTA BAIXA"
                            With frm_financeiro_contas_baixa
                                .txtCodigoBanco.Text = row("Código").ToString
                                .lblDescricaoBanco.Text = row("Nome").ToString
                            End With
                        Case "FINANCEIRO CONCILIACAO CAIXA"
                            With frm_financeiro_concilia_caixa
                                .IdFormaRecebimento = row("Código").ToString
                            End With
                        Case "FINANCEIRO LANCAMENTO DE CONTA"
                            With frm_financeiro_contas
                                .txtCodigoBanco.Text = row("Código").ToString
                                .lblDescricaoBanco.Text = row("Nome").ToString
                            End With
                    End Select
                    ' Reached only when no exception occurred above; a failure inside a Case is
                    ' logged and leaves this form open.
                    VoltaTela()
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "Rotinas Gerais"
    Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the bank registration form as a modal dialog, but only for operators whose profile
    ''' passes the cad_bancos permission check.
    ''' </summary>
    Sub NovoBanco()
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cad_bancos") = True Then
                ' If a frm_cadastro_banco is already open anywhere in the application, the routine
                ' does nothing: no dialog, no reload and no message.
                If Not Application.OpenForms.OfType(Of frm_cadastro_banco).Any Then
                    ' With the control box hidden, the dialog has to be closed through its own
                    ' controls.
                    frm_cadastro_banco.ControlBox = False
                    frm_cadastro_banco.ShowDialog()
                    ' ShowDialog blocks until the registration form closes, so the reload runs
                    ' afterwards and includes any bank just saved.
                    CarregaInformacaoGrid()
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "Eventos da Tela"
    ''' <summary>
    ''' The three checks are separate Ifs, but each compares the same KeyCode, so a single key press
    ''' triggers at most one action.
    ''' </summary>
    Private Sub frm_selecao_banco_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F3 Then
            NovoBanco()
        End If
        If e.KeyCode = Keys.F5 Then
            CarregaInformacaoFormSolicitado()
        End If

    End Sub
    ''' <summary>
    ''' The column structure is created before the data source is assigned, so the columns exist
    ''' when the data is bound.
    ''' </summary>
    Private Sub frm_selecao_banco_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaInformacaoGrid()
    End Sub
    ''' <summary>
    ''' Double-click, Enter on the grid and BarButtonItem1 all lead to the same transfer routine,
    ''' just as F5 on the form does.
    ''' </summary>
    Private Sub grdControlBanco_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlBanco.DoubleClick
        CarregaInformacaoFormSolicitado()
    End Sub
    Private Sub grdControlBanco_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlBanco.KeyDown
        ' Enter is handled on the grid itself, while Escape, F3 and F5 are handled by the
        ' form-level KeyDown.
        If e.KeyCode = Keys.Enter Then
            CarregaInformacaoFormSolicitado()
        End If

    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CarregaInformacaoFormSolicitado()
    End Sub
    ''' <summary>
    ''' BarButtonItem3 runs the same permission-checked registration flow as F3.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        NovoBanco()
    End Sub
    ''' <summary>
    ''' BarButtonItem2 closes the form without sending anything back to the caller, just as Escape
    ''' does.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub
#End Region
End Class
