' Windows form for moving an amount between two bank accounts, each belonging to a chosen store,
' and for listing, deleting and printing recorded transfers. On load it builds the grid columns,
' fills the grid, and fills both store lookups from one shared table. It then loads each side's
' bank list, which selects the first bank and shows its balance, its limit and their sum. Leaving
' a store, bank, date or amount field recomputes the balances, and GravarTransferencia recomputes
' them again before checking the amount against the debit side's balance plus limit. The helper
' objects are form-level fields, so their properties keep whatever the last call wrote.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Public Class frm_financeiro_transferencia
    ''' <summary>
    ''' Single instance used to load the grid, save and delete; each of those sets IdLojaCadastro to
    ''' the licensed store before calling it.
    ''' </summary>
    Dim transferencia As New cls_financeiro_transferencia
    ''' <summary>
    ''' Reused both to list a store's banks and to look up one bank's limit, so IdLojaCadastro and
    ''' CodigoBancoInterno hold whatever the last call set.
    ''' </summary>
    Dim bancos As New cls_cadastro_bancos
    Dim utilitario As New cls_utilitarios
    ''' <summary>
    ''' Source of account balances; its DadosConta store and bank are rewritten before every balance
    ''' query.
    ''' </summary>
    Dim livroCaixa As New cls_financeiro_livro_caixa
#Region "Métodos"
    ''' <summary>
    ''' Defines the grid columns by caption. 'Excluído' and 'id' must keep these exact captions
    ''' because the row styling and ExcluirTransferencia read cells by those names. Must run before
    ''' data is bound, which the Load handler ensures.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try

            ' Header and row text use 8 point bold, and the footer 10 point bold, both in the row
            ' font's family.
            Dim fnt As Font = New Font(grdViewTransferencia.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            Dim fntFooter As Font = New Font(grdViewTransferencia.Appearance.Row.Font.Name, 10, FontStyle.Bold)

            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, True, "Nº Ctrl", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Banco Débito", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Saldo Anterior Débito", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Valor Transferido", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Saldo Atual Débito", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Banco Crédito", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Saldo Anterior Crédito", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Valor Créditado", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Saldo Atual Crédito", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Operador", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Data Transferência", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Data Operação", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Excluído", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Identifier column whose value ExcluirTransferencia passes as IdTransferencia.
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "id", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "Observação", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewTransferencia.Appearance.HeaderPanel.Font = fnt
            grdViewTransferencia.Appearance.Row.Font = fnt
            grdViewTransferencia.Appearance.FooterPanel.Font = fntFooter
            grdViewTransferencia.BestFitColumns()
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral instead of shown, the same pattern that
            ' ends each public method here.
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the licensed store's transfers into the grid; called on load and after each
    ''' successful save or delete so the grid matches the stored state.
    ''' </summary>
    Public Sub CarregaInformacoesGridTransferencia()
        Try
            transferencia.IdLojaCadastro = mdllicenca.Idloja
            grdControlTransferencia.DataSource = transferencia.CarregaInformacoesGrid()
            grdViewTransferencia.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds one side's bank lookup from the store currently selected on that side: True for
    ''' debit, False for credit. The lookup is cleared first so repeated calls from LostFocus do not
    ''' stack duplicate columns. If no store row is found for the selected key, the lookup stays
    ''' empty and no balance is refreshed.
    ''' </summary>
    Public Sub CarregaBancos(ByVal bancoDebito As Boolean)
        Try
            Dim loja As String = ""
            Dim dt As New DataTable

            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Nome", GetType(String))
            If bancoDebito Then
                cmbBancoDebito.Properties.Columns.Clear()
                cmbBancoDebito.Properties.DataSource = Nothing
                cmbBancoDebito.Text = ""
                Try
                    ' GetDataSourceRowByKeyValue gives Nothing when no store matches, so row.Item
                    ' throws and the catch turns that into an empty store code.
                    Dim row As DataRowView = CType(cmbEmpresaDebito.Properties.GetDataSourceRowByKeyValue(cmbEmpresaDebito.EditValue), DataRowView)
                    Dim _ret = row.Item("Código")
                    loja = _ret.ToString
                Catch ex As Exception
                    loja = ""
                End Try
                If Not IsNumeric(loja) Then
                    Exit Sub
                End If
                bancos.IdLojaCadastro = loja
                ' The returned table replaces the two-column table created above, so the lookup
                ' binds to whatever bancos returns; the members set below expect 'Nome' and
                ' 'Código' in it.
                dt = bancos.CarregaInformacoesGrid(True, False)
                cmbBancoDebito.Properties.DataSource = dt
                cmbBancoDebito.Properties.DisplayMember = "Nome"
                cmbBancoDebito.Properties.ValueMember = "Código"
                With cmbBancoDebito.Properties.Columns
                    .Add(New LookUpColumnInfo("Código", 0))
                    .Add(New LookUpColumnInfo("Nome", 0))
                End With
                cmbBancoDebito.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                cmbBancoDebito.Properties.SearchMode = SearchMode.AutoComplete
                ' Autocomplete searches column index 1, the bank name, not the code.
                cmbBancoDebito.Properties.AutoSearchColumnIndex = 1
                Try
                    ' Selects the first bank and shows its balance; if this throws, for example on
                    ' an empty list, the error is ignored and the labels keep their previous text.
                    cmbBancoDebito.ItemIndex = 0
                    ObterSaldoBanco(True)
                Catch ex As Exception
                End Try
            Else
                ' Same sequence as the debit branch, applied to the credit store and bank
                ' controls.
                cmbBancoCredito.Properties.Columns.Clear()
                cmbBancoCredito.Properties.DataSource = Nothing
                cmbBancoCredito.Text = ""
                Try
                    Dim row As DataRowView = CType(cmbEmpresaCredito.Properties.GetDataSourceRowByKeyValue(cmbEmpresaCredito.EditValue), DataRowView)
                    Dim _ret = row.Item("Código")
                    loja = _ret.ToString
                Catch ex As Exception
                    loja = ""
                End Try
                If Not IsNumeric(loja) Then
                    Exit Sub
                End If
                bancos.IdLojaCadastro = loja
                dt = bancos.CarregaInformacoesGrid(True, False)
                cmbBancoCredito.Properties.DataSource = dt
                cmbBancoCredito.Properties.DisplayMember = "Nome"
                cmbBancoCredito.Properties.ValueMember = "Código"
                With cmbBancoCredito.Properties.Columns
                    .Add(New LookUpColumnInfo("Código", 0))
                    .Add(New LookUpColumnInfo("Nome", 0))
                End With
                cmbBancoCredito.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                cmbBancoCredito.Properties.SearchMode = SearchMode.AutoComplete
                cmbBancoCredito.Properties.AutoSearchColumnIndex = 1
                Try
                    cmbBancoCredito.ItemIndex = 0
                    ObterSaldoBanco(False)
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills both store lookups from LojasEmpresa and preselects, on both sides, the store whose id
    ''' equals mdllicenca.Idloja; if none matches, index 0 is kept and the first store is used. It
    ''' also sets the transfer date, which ObterSaldoBanco requires before the banks are loaded.
    ''' </summary>
    Public Sub CarregaLojas()
        Try
            Dim dt As DataTable

            ''seta a data atual.
            dtpTransferencia.EditValue = Date.Now.Date


            ''carrega grade empresas.
            dt = New DataTable
            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Fantasia", GetType(String))
            Dim itemIndexLoja As Integer = 0

            For i As Integer = 0 To LojasEmpresa.Rows.Count - 1
                dt.Rows.Add(LojasEmpresa.Rows(i)("id"), LojasEmpresa.Rows(i)("fantasia"))

                ' Row index i equals the lookup item index because rows are copied in the same
                ' order.
                If mdllicenca.Idloja = LojasEmpresa.Rows(i)("id") Then
                    itemIndexLoja = i
                End If

            Next
            ' Both lookups are bound to the same DataTable instance.
            cmbEmpresaDebito.Properties.DataSource = dt
            cmbEmpresaCredito.Properties.DataSource = dt
            cmbEmpresaDebito.Properties.DisplayMember = "Fantasia"
            cmbEmpresaCredito.Properties.DisplayMember = "Fantasia"
            cmbEmpresaDebito.Properties.ValueMember = "Código"
            cmbEmpresaCredito.Properties.ValueMember = "Código"
            With cmbEmpresaDebito.Properties.Columns
                .Add(New LookUpColumnInfo("Código", 0))
                .Add(New LookUpColumnInfo("Fantasia", 0))
            End With
            With cmbEmpresaCredito.Properties.Columns
                .Add(New LookUpColumnInfo("Código", 0))
                .Add(New LookUpColumnInfo("Fantasia", 0))
            End With
            cmbEmpresaDebito.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            cmbEmpresaCredito.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            cmbEmpresaDebito.Properties.SearchMode = SearchMode.AutoComplete
            cmbEmpresaCredito.Properties.SearchMode = SearchMode.AutoComplete
            cmbEmpresaDebito.Properties.AutoSearchColumnIndex = 1
            cmbEmpresaCredito.Properties.AutoSearchColumnIndex = 1
            Try
                ' A failure when setting the index is ignored.
                cmbEmpresaDebito.ItemIndex = itemIndexLoja
                cmbEmpresaCredito.ItemIndex = itemIndexLoja
            Catch ex As Exception
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows, for one side, the balance at the transfer date, the bank limit and their sum. It
    ''' returns silently, leaving the labels as they were, if the store, bank or date is missing or
    ''' invalid.
    ''' </summary>
    Public Sub ObterSaldoBanco(ByVal bancoDebito As Boolean)
        Try
            Dim loja As String = ""
            Dim row As DataRowView
            Dim conta As String = ""
            Dim _ret As Object
            Dim limite As String = ""

            If bancoDebito Then

                Try
                    row = CType(cmbEmpresaDebito.Properties.GetDataSourceRowByKeyValue(cmbEmpresaDebito.EditValue), DataRowView)
                    _ret = row.Item("Código")
                    loja = _ret.ToString
                Catch ex As Exception
                    loja = ""
                End Try
                Try
                    row = CType(cmbBancoDebito.Properties.GetDataSourceRowByKeyValue(cmbBancoDebito.EditValue), DataRowView)
                    _ret = row.Item("Código")
                    conta = _ret.ToString
                Catch ex As Exception
                    conta = ""
                End Try

                If Not IsNumeric(loja) Then
                    Exit Sub
                End If
                If Not IsNumeric(conta) Then
                    Exit Sub
                End If
                If Not IsDate(dtpTransferencia.EditValue) Then
                    Exit Sub
                End If

                livroCaixa.DadosConta.IdLojaCadastro = loja
                livroCaixa.DadosConta.CodigoBanco = conta
                ' The balance is taken at the date in dtpTransferencia, passed in its string form.
                lblSaldoDebito.Text = FormataMoedaBrasil2CasasDecimais(livroCaixa.ObterSaldoBanco(CStr(dtpTransferencia.EditValue), False, True, True))
                bancos.IdLojaCadastro = loja
                bancos.CodigoBancoInterno = conta
                bancos.ConsultaBanco()
                ' A limit that is not numeric, including an empty one, counts as zero.
                limite = IIf(IsNumeric(bancos.LimiteBanco), bancos.LimiteBanco, "0")
                lblLimiteDebito.Text = FormataMoedaBrasil2CasasDecimais(limite)
                ' The balance is parsed back from the label text, since no numeric copy is kept.
                ' Example: balance 1200 and limit 500 give 1700 as the amount available for a
                ' debit.
                lblSaldoLimiteDebito.Text = FormataMoedaBrasil2CasasDecimais(CDbl(limite) + CDbl(lblSaldoDebito.Text))
            Else

                ' Mirrors the debit branch for the credit side controls and labels.
                Try
                    row = CType(cmbEmpresaCredito.Properties.GetDataSourceRowByKeyValue(cmbEmpresaCredito.EditValue), DataRowView)
                    _ret = row.Item("Código")
                    loja = _ret.ToString
                Catch ex As Exception
                    loja = ""
                End Try
                Try
                    row = CType(cmbBancoCredito.Properties.GetDataSourceRowByKeyValue(cmbBancoCredito.EditValue), DataRowView)
                    _ret = row.Item("Código")
                    conta = _ret.ToString
                Catch ex As Exception
                    conta = ""
                End Try

                If Not IsNumeric(loja) Then
                    Exit Sub
                End If
                If Not IsNumeric(conta) Then
                    Exit Sub
                End If
                If Not IsDate(dtpTransferencia.EditValue) Then
                    Exit Sub
                End If

                livroCaixa.DadosConta.IdLojaCadastro = loja
                livroCaixa.DadosConta.CodigoBanco = conta
                lblSaldoCredito.Text = FormataMoedaBrasil2CasasDecimais(livroCaixa.ObterSaldoBanco(CStr(dtpTransferencia.EditValue), False, True, True))
                bancos.IdLojaCadastro = loja
                bancos.CodigoBancoInterno = conta
                bancos.ConsultaBanco()
                limite = IIf(IsNumeric(bancos.LimiteBanco), bancos.LimiteBanco, "0")
                lblLimiteCredito.Text = FormataMoedaBrasil2CasasDecimais(limite)
                lblSaldoLimiteCredito.Text = FormataMoedaBrasil2CasasDecimais(CDbl(limite) + CDbl(lblSaldoCredito.Text))
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    Public Sub Voltar()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates the form, recomputes both balances, asks for confirmation and saves the transfer.
    ''' Each failed check shows a message, moves focus to the offending control and stops, so later
    ''' checks can assume the earlier ones passed.
    ''' </summary>
    Public Sub GravarTransferencia()
        Try
            Dim loja1 As String
            Dim loja2 As String
            Dim conta1 As String
            Dim conta2 As String

            loja1 = utilitario.ObterDadosLookEdit(Me.cmbEmpresaDebito, "Código")
            loja2 = utilitario.ObterDadosLookEdit(Me.cmbEmpresaCredito, "Código")
            conta1 = utilitario.ObterDadosLookEdit(Me.cmbBancoDebito, "Código")
            conta2 = utilitario.ObterDadosLookEdit(Me.cmbBancoCredito, "Código")


            ' Any store or bank code that is not numeric is treated as no selection.
            If Not IsNumeric(loja1) Then
                MsgBox("Empresa do Débito não foi selecionada,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                cmbEmpresaDebito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(loja2) Then
                MsgBox("Empresa do Crédito não foi selecionada,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                cmbEmpresaCredito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(conta1) Then
                MsgBox("Banco do Débito não foi selecionado,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                cmbBancoDebito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(conta2) Then
                MsgBox("Banco do Crédito não foi selecionado,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                cmbBancoCredito.Focus()
                Exit Sub
            End If
            If Not IsDate(dtpTransferencia.EditValue) Then
                MsgBox("Data da transferência inválida,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                dtpTransferencia.Focus()
                Exit Sub
            End If
            ' Future dates are rejected; today is accepted because the comparison is strictly
            ' greater.
            If CDate(dtpTransferencia.EditValue) > Date.Now.Date Then
                MsgBox("Data de Transferência superior a data atual,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                dtpTransferencia.Focus()
                Exit Sub
            End If

            ' Only the bank codes are compared, so equal bank codes are refused even when the two
            ' stores differ.
            If CInt(conta1) = CInt(conta2) Then
                MsgBox("Banco não podem ser iguais,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.cmbBancoDebito.Focus()
                Exit Sub
            End If

            ' Balances are recomputed here so the checks below use the current selections and date
            ' rather than values left from an earlier LostFocus.
            ObterSaldoBanco(False)
            ObterSaldoBanco(True)
            ' A label without a number means the balance could not be shown for that side.
            If Not IsNumeric(lblSaldoDebito.Text) Or Not IsNumeric(Me.lblSaldoLimiteDebito.Text) Then
                MsgBox("Necessário seleciona o banco,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.cmbBancoDebito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(lblSaldoCredito.Text) Or Not IsNumeric(lblSaldoLimiteCredito.Text) Then
                MsgBox("Necessário seleciona o banco,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.cmbBancoCredito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(Me.txtValor.Text) Then
                MsgBox("Necessario informar o valor da transferência,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.txtValor.Focus()
                Exit Sub
            End If
            ' After the numeric check, this rejects zero and negative amounts.
            If Me.txtValor.Text <= 0 Then
                MsgBox("Necessario informar o valor da transferência,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.txtValor.Focus()
                Exit Sub
            End If
            ' The amount may use the limit: with balance 300 and limit 200, 500 passes and 500.01
            ' fails. The credit side's balance is never compared with the amount.
            If CDbl(Me.txtValor.Text) > CDbl(lblSaldoLimiteDebito.Text) Then
                MsgBox("Saldo insuficiente em conta,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Me.txtValor.Focus()
                Exit Sub
            End If
            ' The second button, No, is the default, so pressing Enter cancels.
            If MsgBox("Você confirma esta transferência?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                ' The registering store is the licensed store, independent of the two stores
                ' chosen for debit and credit.
                transferencia.IdLojaCadastro = mdllicenca.Idloja
                transferencia.CodigoBancoCredito = conta2
                transferencia.CodigoBancoDebito = conta1
                transferencia.DataTransferencia = Me.dtpTransferencia.EditValue
                transferencia.IdEmpresaCredito = loja2
                transferencia.IdEmpresaDebito = loja1
                transferencia.Obs = Me.txtObs.Text
                transferencia.ValorTransferencia = Me.txtValor.Text
                ' Save errors are shown to the user instead of logged, and the form keeps its
                ' values so the user can retry.
                Try
                    transferencia.GravarTransferencia()
                    MsgBox("Operação concluída com sucesso!", vbOKOnly + vbInformation, "Gw")
                    CarregaInformacoesGridTransferencia()
                    LimpaForm()
                Catch ex As Exception
                    MsgBox(ex.Message, vbOKOnly + vbCritical, "Gw")
                    Exit Sub
                End Try
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets only date, amount and notes. Store and bank selections and the balance labels stay,
    ''' so consecutive transfers between the same accounts need no reselection. Errors are ignored.
    ''' </summary>
    Public Sub LimpaForm()
        Try
            dtpTransferencia.EditValue = Date.Now.Date
            txtValor.Text = ""
            txtObs.Text = ""
            cmbEmpresaDebito.Select()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused grid row's transfer after confirmation. Rows whose 'Excluído' cell reads
    ''' SIM are skipped without a message, as are an empty grid and a missing focused row.
    ''' </summary>
    Public Sub ExcluirTransferencia()
        Try
            If grdViewTransferencia.RowCount > 0 Then
                Dim row As DataRow = grdViewTransferencia.GetFocusedDataRow
                If Not IsNothing(row) Then
                    If row.Item("Excluído").ToString = "SIM" Then
                        Exit Sub
                    End If
                    If MsgBox("Você confirma a exclusão desta transferência?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                        transferencia.IdLojaCadastro = mdllicenca.Idloja
                        ' The hidden 'id' column identifies the transfer, and IdLojaCadastro again
                        ' comes from the licensed store.
                        transferencia.IdTransferencia = row.Item("id").ToString
                        Try
                            transferencia.ExcluirTransferencia()
                            MsgBox("Operação concluída com sucesso!", vbOKOnly + vbInformation, "Gw")
                            CarregaInformacoesGridTransferencia()
                            LimpaForm()
                        Catch ex As Exception
                            MsgBox(ex.Message, vbOKOnly + vbCritical, "Gw")
                            Exit Sub
                        End Try
                    End If
                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the grid with bold 8 point text and white footers, hiding the first column, 'Nº
    ''' Ctrl', while FormataImpressaoRelatorio runs. Nothing is printed when the grid is empty.
    ''' </summary>
    Public Sub ImprimirTransferencia()
        Try
            If grdViewTransferencia.RowCount > 0 Then

                Dim fnt As Font = New Font(grdViewTransferencia.Appearance.Row.Font.Name, 8, FontStyle.Bold)
                Dim fntFooter As Font = New Font(grdViewTransferencia.Appearance.Row.Font.Name, 8, FontStyle.Bold)
                grdViewTransferencia.Columns(0).Visible = False
                grdViewTransferencia.OptionsPrint.ExpandAllGroups = False
                grdViewTransferencia.OptionsPrint.PrintDetails = True
                grdViewTransferencia.OptionsPrint.UsePrintStyles = True
                grdViewTransferencia.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewTransferencia.AppearancePrint.GroupFooter.Font = fnt
                grdViewTransferencia.AppearancePrint.FooterPanel.Font = fnt
                grdViewTransferencia.AppearancePrint.Row.Font = fnt
                grdViewTransferencia.AppearancePrint.FooterPanel.BackColor = Color.White
                FormataImpressaoRelatorio(Me.grdControlTransferencia, "Listagem de Transferências", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                ' Shows the first column again for on-screen use.
                grdViewTransferencia.Columns(0).Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description(), ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Order matters: the grid needs its columns before data, and the store lookups and date must
    ''' be set before CarregaBancos reads the selected store and ObterSaldoBanco checks the date.
    ''' </summary>
    Private Sub frm_financeiro_transferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaInformacoesGridTransferencia()
        CarregaLojas()
        CarregaBancos(True)
        CarregaBancos(False)
        LimpaForm()
    End Sub

    ''' <summary>
    ''' F5 saves, F8 deletes the focused row and Escape closes the form.
    ''' </summary>
    Private Sub frm_financeiro_transferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            GravarTransferencia()
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluirTransferencia()
        End If

        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If

    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    ''' <summary>
    ''' Each typed character is replaced by the one ValidaValorMonetarioDigitacao returns for the
    ''' current text.
    ''' </summary>
    Private Sub txtValor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarTransferencia()
    End Sub

    ''' <summary>
    ''' A new debit store needs its bank list reloaded. CarregaBancos already refreshes the balance
    ''' when it selects a bank, and the next call repeats that refresh.
    ''' </summary>
    Private Sub cmbEmpresaDebito_LostFocus(sender As Object, e As EventArgs) Handles cmbEmpresaDebito.LostFocus
        CarregaBancos(True)
        ObterSaldoBanco(True)
    End Sub

    Private Sub cmbBancoDebito_LostFocus(sender As Object, e As EventArgs) Handles cmbBancoDebito.LostFocus
        ObterSaldoBanco(True)
    End Sub

    ''' <summary>
    ''' Shared by the date and amount fields; both sides are refreshed because the date affects both
    ''' balances.
    ''' </summary>
    Private Sub dtpTransferencia_LostFocus(sender As Object, e As EventArgs) Handles dtpTransferencia.LostFocus, txtValor.LostFocus
        ObterSaldoBanco(False)
        ObterSaldoBanco(True)
    End Sub


    ''' <summary>
    ''' Counterpart of the debit store handler for the credit side.
    ''' </summary>
    Private Sub cmbEmpresaCredito_LostFocus(sender As Object, e As EventArgs) Handles cmbEmpresaCredito.LostFocus
        CarregaBancos(False)
        ObterSaldoBanco(False)
    End Sub

    Private Sub cmbBancoCredito_LostFocus(sender As Object, e As EventArgs) Handles cmbBancoCredito.LostFocus
        ObterSaldoBanco(False)
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirTransferencia()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirTransferencia()
    End Sub

    ''' <summary>
    ''' Paints rows whose 'Excluído' cell is SIM in dark red with white text. Negative handles, such
    ''' as group rows, are skipped. A null cell makes ToString throw, and the empty catch absorbs
    ''' that so painting continues.
    ''' </summary>
    Private Sub grdViewTransferencia_RowCellStyl(sender As Object, e As RowCellStyleEventArgs) Handles grdViewTransferencia.RowCellStyle

        Try
            If grdViewTransferencia.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub
            If grdViewTransferencia.GetRowCellValue(e.RowHandle, "Excluído").ToString = "SIM" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delete inside the grid is a second shortcut to the same deletion as F8.
    ''' </summary>
    Private Sub grdControlTransferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTransferencia.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirTransferencia()
        End If
    End Sub
End Class
