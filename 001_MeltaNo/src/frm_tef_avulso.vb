' Keeps a list of standalone card-payment amounts in the gw_tef_avulso table for the current
' Idloja, NumeroCaixa and NumeroFechamentoCaixa, and lets the operator run or cancel card
' transactions for them. On load the form builds the grid, hard-deletes entries that are still
' pending, and then fills the list. Entering a value inserts a row without card data, F5 sends
' those rows to TefOperacoes("TEF AVULSO", ...), and deleting either cancels the card payment
' through TefOperacoes("EXCLUIR CARTAO", id) or marks the row excluido=1. After each change
' CarregaDadosTef rebuilds the grid from the database, and Me.Enabled is switched off while
' external dialogs or operations run.
Imports DevExpress.XtraEditors.Controls

Public Class frm_tef_avulso
    ''' <summary>
    ''' Shortcuts do nothing while the form is disabled, which is the state during TEF operations
    ''' and the calculator, so a key press cannot start a second operation. F5 runs the transaction,
    ''' F8 deletes the focused row, keypad plus opens the calculator and Escape closes the form.
    ''' </summary>
    Private Sub frm_tef_avulso_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            EfetuarTransacao()
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluirLancamento("")
        End If
        If e.KeyCode = Keys.Add Then
            Calculadora()
        End If
        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If
    End Sub

    Private Sub frm_tef_avulso_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            Me.Enabled = True
            ' The mini keyboard is embedded as a child control: TopLevel is off and it replaces
            ' whatever panteclado held before.
            FormTecladoVirtual = "TEF AVULSO"
            Dim teclado As New frm_mini_teclado_geral
            teclado.TopLevel = False
            panteclado.Controls.Clear()
            panteclado.Controls.Add(teclado)
            teclado.Show()

            ' These column names must match the DataTable built in CarregaDadosTef. "Tef Excluido"
            ' is also read by the row styling and by ExcluirLancamento.
            CriaColunaGridGeral(grdViewTef, grdControlTef, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' The Excluir column shows a button with no text editor. Clicking it deletes through
            ' ExcluirLancamento, which always acts on the grid's focused row.
            Dim btnExcluirFormaPagamento = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            btnExcluirFormaPagamento.Buttons(0).Kind = ButtonPredefines.Right
            btnExcluirFormaPagamento.TextEditStyle = TextEditStyles.HideTextEditor
            AddHandler btnExcluirFormaPagamento.ButtonClick, AddressOf btnExcluirFormaPagamento_ButtonClick
            grdViewTef.Columns.Item("Excluir").ColumnEdit = btnExcluirFormaPagamento

            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Tef", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Rede", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Nsu", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTef, grdControlTef, False, "Tef Excluido", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' One 12-point font, based on the current row font family, is shared by the header,
            ' the rows and the footer.
            Dim aFont As New System.Drawing.Font(grdViewTef.Appearance.Row.Font.Name, 12)
            grdViewTef.Appearance.HeaderPanel.Font = aFont
            grdViewTef.Appearance.Row.Font = aFont
            grdViewTef.Appearance.FooterPanel.Font = aFont

            grdViewTef.OptionsView.ColumnAutoWidth = False
            grdViewTef.OptionsView.ShowFooter = True
            ' Pending rows are removed before the first load, so the grid never shows leftover
            ' entries with tef=0 that were never processed.
            TefExcluiLancamentoPendente()
            CarregaDadosTef()
            txtvalor.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnExcluirFormaPagamento_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        ExcluirLancamento(sender.text)
    End Sub

    ''' <summary>
    ''' Skips rows already marked "Tef Excluido" = "1". Card rows (Tef = "1") need a profile check
    ''' and a cancellation through TefOperacoes. Other rows are only flagged excluido=1. The grid is
    ''' reloaded after either path, and if the grid is empty or no row is focused nothing happens.
    ''' </summary>
    Private Sub ExcluirLancamento(IdCancelamento As String)
        Try
            If grdViewTef.RowCount > 0 Then
                Dim m As DataRow = grdViewTef.GetFocusedDataRow
                If IsNothing(m) = False Then
                    If m.Item("Tef Excluido").ToString = "1" Then
                        Exit Sub
                    End If
                    If m.Item("Tef").ToString = "1" Then
                        ' FormPrincipalVendas is set to "tef_adm" before VerificaAcessoPerfil is
                        ' called. If the check returns False the row is left unchanged and no
                        ' message is shown here.
                        FormPrincipalVendas = "tef_adm"
                        If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                            Me.Enabled = False
                            TefOperacoes("EXCLUIR CARTAO", m.Item("Id").ToString)
                            CarregaDadosTef()
                            Me.Enabled = True
                        End If
                    Else
                        Me.Enabled = False
                        ' This is a soft delete. On the next load a row with excluido=1 and tef=0
                        ' is filtered out, so it disappears from the grid instead of turning red.
                        RealizaConecaoMysqlDinamicaDataTable("update gw_tef_avulso set excluido=1 where id='" & TextoSql(m.Item("id")) & "'", 1, 30, True)
                        CarregaDadosTef()
                        Me.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a display table from scratch on every call and rebinds it. The Excluir column
    ''' receives the row id as its value, so the button column has data to bind.
    ''' </summary>
    Private Sub CarregaDadosTef()
        Try
            Dim dtDados As New DataTable
            Dim dtDadosTela As New DataTable
            dtDadosTela.Columns.Clear()
            dtDadosTela.Columns.Add("Id", GetType(Double))
            dtDadosTela.Columns.Add("Valor", GetType(Double))
            dtDadosTela.Columns.Add("Excluir", GetType(Double))
            dtDadosTela.Columns.Add("Tef", GetType(Double))
            dtDadosTela.Columns.Add("Rede", GetType(String))
            dtDadosTela.Columns.Add("Nsu", GetType(String))
            dtDadosTela.Columns.Add("Data", GetType(String))
            dtDadosTela.Columns.Add("Tef Excluido", GetType(String))

            ' Sorting by id descending puts the most recent entry at the top of the grid.
            dtDados = RealizaConecaoMysqlDinamicaDataTable("select * from gw_tef_avulso where idloja='" & TextoSql(Idloja) & "' and numero_caixa='" & TextoSql(NumeroCaixa) & "' and numero_fechamento='" & TextoSql(NumeroFechamentoCaixa) & "' order by id desc", 1, 30, True)
            If dtDados.Rows.Count > 0 Then
                For i As Integer = 0 To dtDados.Rows.Count - 1
                    ' Filtering rule: excluido=1 with tef=1 is shown (painted red later),
                    ' excluido=1 with tef=0 is skipped, and every other combination is shown. For
                    ' example, a cancelled card payment stays visible, while a removed manual
                    ' amount vanishes.
                    If dtDados.Rows(i).Item("excluido") = "1" And dtDados.Rows(i).Item("tef") = "1" Then
                        dtDadosTela.Rows.Add(dtDados.Rows(i).Item("id"), dtDados.Rows(i).Item("Valor"), dtDados.Rows(i).Item("id"), dtDados.Rows(i).Item("tef"), dtDados.Rows(i).Item("tef_rede"), dtDados.Rows(i).Item("tef_nsu"), dtDados.Rows(i).Item("tef_DataHoraTransacaoComprovante"), dtDados.Rows(i).Item("excluido"))
                    ElseIf dtDados.Rows(i).Item("excluido") = "1" And dtDados.Rows(i).Item("tef") = "0" Then
                    Else
                        dtDadosTela.Rows.Add(dtDados.Rows(i).Item("id"), dtDados.Rows(i).Item("Valor"), dtDados.Rows(i).Item("id"), dtDados.Rows(i).Item("tef"), dtDados.Rows(i).Item("tef_rede"), dtDados.Rows(i).Item("tef_nsu"), dtDados.Rows(i).Item("tef_DataHoraTransacaoComprovante"), dtDados.Rows(i).Item("excluido"))
                    End If
                Next
            End If
            ' Replacing the DataSource discards the previous table, which also resets the focused
            ' row.
            grdControlTef.DataSource = dtDadosTela
            grdViewTef.OptionsView.ShowGroupPanel = False
            grdViewTef.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rows whose "Tef Excluido" is "1" get red background, white text and bold style. Any
    ''' exception while reading the cell is swallowed, so painting continues.
    ''' </summary>
    Private Sub grdViewTef_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewTef.RowCellStyle
        Dim valorCelula As Object = grdViewTef.GetRowCellValue(e.RowHandle, e.Column)
        Try
            If grdViewTef.GetRowCellValue(e.RowHandle, "Tef Excluido") = "1" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Validates txtvalor before inserting. Text that is not numeric, such as "abc", is rejected
    ''' first. Then "0" or "-5" fail the greater-than-zero check, which compares the text to a
    ''' number by implicit conversion.
    ''' </summary>
    Public Sub GravaTef()
        Try
            If IsNumeric(txtvalor.Text) = False Then
                MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            If txtvalor.Text <= 0 Then
                MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            ' The row is inserted with the opening operator's code and name. The amount is
            ' formatted by FormataMoedaMysql and the timestamp comes from
            ' ObterDataHoraPadraoMysql. Every value passes through TextoSql because it is embedded
            ' between single quotes.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_tef_avulso (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora) values ('" & TextoSql(Idloja) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(FormataMoedaMysql(txtvalor.Text)) & "','" & TextoSql(ObterDataHoraPadraoMysql()) & "')", 1, 30, True)
            CarregaDadosTef()
            ' The field is cleared and refocused only after a successful insert, ready for the
            ' next amount.
            txtvalor.Text = ""
            txtvalor.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaTef()
        End If

    End Sub

    Private Sub txtvalor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        ' Each typed character is replaced by whatever ValidaValorMonetarioDigitacao returns,
        ' which lets it filter monetary input as the user types.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub txtvalor_EditValueChanged(sender As Object, e As EventArgs) Handles txtvalor.EditValueChanged

    End Sub

    ''' <summary>
    ''' The form is re-enabled before closing so a close requested through the menu still works
    ''' consistently.
    ''' </summary>
    Private Sub Voltar()
        Me.Enabled = True
        Me.Close()
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Voltar()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ExcluirLancamento("")
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaTef()
    End Sub

    ''' <summary>
    ''' A transaction starts only when TefVerificaValorAvulso finds at least one active row with
    ''' tef=0; otherwise F5 does nothing and shows no message. GeraNumeroCupomVenda supplies the
    ''' coupon number passed to TefOperacoes.
    ''' </summary>
    Private Sub EfetuarTransacao()
        Try
            If TefVerificaValorAvulso() = True Then
                Me.Enabled = False
                TefOperacoes("TEF AVULSO", GeraNumeroCupomVenda())
                CarregaDadosTef()
                Me.Enabled = True
                txtvalor.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Physically deletes active (excluido=0) non-card (tef=0) rows for the current store, register
    ''' and closing. It returns True on success. On an exception it logs the error and returns the
    ''' default False, a result the Load handler does not check.
    ''' </summary>
    Private Function TefExcluiLancamentoPendente() As Boolean
        Try
            Dim dtLancamentoOrdemDelete As New DataTable
            dtLancamentoOrdemDelete = RealizaConecaoMysqlDinamicaDataTable("delete from gw_tef_avulso where excluido=0 and idloja='" & TextoSql(Idloja) & "' and numero_caixa='" & TextoSql(NumeroCaixa) & "' and numero_fechamento='" & TextoSql(NumeroFechamentoCaixa) & "' and tef=0", 1, 30, True)
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when at least one active non-card row exists for the current store, register
    ''' and closing. On an exception it logs the error and returns the default False.
    ''' </summary>
    Private Function TefVerificaValorAvulso() As Boolean
        Try
            Dim dtLancamentoOrdemDelete As New DataTable
            dtLancamentoOrdemDelete = RealizaConecaoMysqlDinamicaDataTable("select id from gw_tef_avulso where excluido=0 and idloja='" & TextoSql(Idloja) & "' and numero_caixa='" & TextoSql(NumeroCaixa) & "' and numero_fechamento='" & TextoSql(NumeroFechamentoCaixa) & "' and tef=0", 1, 30, True)
            If dtLancamentoOrdemDelete.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function


    ''' <summary>
    ''' Converts any value to text, where Nothing becomes an empty string, and escapes it with
    ''' MySqlHelper.EscapeString so it can sit inside single-quoted SQL literals.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        EfetuarTransacao()
    End Sub

    Private Sub grdControlTef_Click(sender As Object, e As EventArgs) Handles grdControlTef.Click

    End Sub

    ''' <summary>
    ''' The Delete key in the grid follows the same deletion path as F8 and the toolbar button.
    ''' </summary>
    Private Sub grdControlTef_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlTef.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirLancamento("")
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Calculadora()
    End Sub
    ''' <summary>
    ''' The form stays disabled while the modal calculator is open, and FormCalculadora is set
    ''' before it opens. It is enabled again after the dialog closes and is disposed.
    ''' </summary>
    Private Sub Calculadora()
        Try
            Me.Enabled = False
            FormCalculadora = "TEF AVULSO"
            Using frm As New frm_calculadora
                frm.ShowDialog()
            End Using
            Me.Enabled = True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
