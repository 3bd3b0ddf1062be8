''' <summary>
''' Builds a list of monthly installments from the account shown on frm_financeiro_contas, lets the
''' user review, edit or remove them in a grid, and saves each one as an account through
''' cls_financeiro_contas. GeraConta fills dtContas and binds it to the grid, RowCellStyle colours
''' the cells that would fail validation, and GravaContasGeradas checks every row again before
''' saving. GravaContasGeradas calls GeraConta itself when the grid is empty. The date and value
''' source is the default instance of frm_financeiro_contas, so that form's controls must already
''' hold the base due date, names and net value.
''' </summary>
Public Class frm_financeiro_contas_programadas
    
    ''' <summary>
    ''' Rows shown in the grid; GeraConta replaces it with a new table, NovoForm sets it to Nothing,
    ''' and ExcluiConta deletes from it.
    ''' </summary>
    Dim dtContas As New DataTable
    Dim utilitario As New cls_utilitarios
    ''' <summary>
    ''' Shared account object: GravaContasGeradas loads the main account into it once, then
    ''' overwrites only the dates, values and IdConta before each save.
    ''' </summary>
    Dim financeiro As New cls_financeiro_contas

    Public Sub Voltar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing the grid leaves RowCount at 0, so a later save regenerates the rows from the
    ''' current quantity instead of reusing stale ones.
    ''' </summary>
    Public Sub NovoForm()
        Try

            grdControlContas.DataSource = Nothing
            dtContas = Nothing

            ' Index 0 is the competence option that puts each emission date one month before its
            ' due date, as GeraConta shows.
            optCompetencia.SelectedIndex = 0
            txtQtd.Text = ""
            txtQtd.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once from Load, before any data is bound; the field names must match the columns
    ''' GeraConta adds to dtContas, since cells are later read and styled by these names.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try

            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Emissão/Competência", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Vencimento", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The Valor column is numeric and uses the "{0:c2}" format, so it shows as currency
            ' with two decimals.
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Valor", DevExpress.Utils.FormatType.Numeric, True, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Every keystroke typed into a Valor cell goes through txtValor_KeyPress.
            Dim txtValor As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            AddHandler txtValor.KeyPress, AddressOf txtValor_KeyPress
            Me.grdViewContas.Columns("Valor").ColumnEdit = txtValor

            Me.grdViewContas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused row, matching it in dtContas by its id (the installment number set by
    ''' GeraConta).
    ''' </summary>
    Public Sub ExcluiConta()
        Try

            If Me.grdViewContas.RowCount > 0 Then

                Dim drowConta As DataRow = Me.grdViewContas.GetFocusedDataRow

                If Not IsNothing(drowConta) Then
                    Dim i As Integer

                    ' Only the first row with the same id is deleted; ids from GeraConta are 1 to
                    ' N, so each is unique.
                    For i = 0 To Me.dtContas.Rows.Count - 1

                        If Me.dtContas.Rows(i)("id").ToString = drowConta("id").ToString Then
                            ' These rows were added and never accepted, so Delete takes them out
                            ' of the table at once rather than leaving them marked as deleted.
                            Me.dtContas.Rows(i).Delete()
                            Exit For
                        End If

                    Next

                    ' Rebinding refreshes the grid, and BestFitColumns then resizes the columns to
                    ' the rows that remain.
                    Me.grdControlContas.DataSource = dtContas
                    Me.grdViewContas.BestFitColumns()
                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates every row, asks for confirmation, loads the main account, then saves one account
    ''' per row with a progress bar, closing the form on success.
    ''' </summary>
    Public Sub GravaContasGeradas()
        Try

            ' An empty grid (for example after NovoForm) is filled from txtQtd first; if that
            ' quantity is invalid, nothing is saved.
            If Me.grdViewContas.RowCount <= 0 Then
                If Me.GeraConta() = False Then
                    Exit Sub
                End If
            End If

            Dim lngI As Integer
            ' Each row must pass every check; the first failing row cancels the whole save before
            ' anything is written.
            For lngI = 0 To Me.grdViewContas.RowCount - 1

                If IsDate(Me.grdViewContas.GetRowCellValue(lngI, "Emissão/Competência").ToString) = False Then
                    MsgBox("Existe registro(s) com a data de emissão inválida,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If

                If IsDate(Me.grdViewContas.GetRowCellValue(lngI, "Vencimento").ToString) = False Then
                    MsgBox("Existe registro(s) com a data de vencimento inválida,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If

                If IsNumeric(Me.grdViewContas.GetRowCellValue(lngI, "Valor").ToString) = False Then
                    MsgBox("Existe registro(s) com o valor inválido,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If

                ' An emission date equal to the due date is allowed; only a later one is rejected,
                ' matching the dark red rule in RowCellStyle.
                If CDate(Me.grdViewContas.GetRowCellValue(lngI, "Emissão/Competência").ToString) > CDate(Me.grdViewContas.GetRowCellValue(lngI, "Vencimento").ToString) Then
                    MsgBox("Existe registro com a data de emissão superior a data de vencimento,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If

                ' Zero and negative values are rejected here even though IsNumeric accepted them.
                If CDec(Me.grdViewContas.GetRowCellValue(lngI, "Valor").ToString) <= 0 Then
                    MsgBox("Existe registro(s) com o valor inválido,operação cancelada!", vbCritical, "Gw")
                    Exit Sub
                End If

            Next

            ' vbDefaultButton2 makes No the default, so pressing Enter does not start the save.
            If MsgBox("Você confirma a geração das contas?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then

                Me.Enabled = False
                utilitario.BarraProgressoInicializa(Me)
                My.Application.DoEvents()

                ' The main account's control number is used only to load its data through
                ' CarregaVariaveisConta; each row clears IdConta again before it is saved.
                financeiro.DadosGerais.IdLojaCadastro = Idloja
                financeiro.DadosGerais.IdConta = frm_financeiro_contas.lblNumeroControle.Text

                Try
                    If financeiro.CarregaVariaveisConta() = False Then
                        Me.Enabled = True
                        utilitario.BarraProgressoFecha()
                        MsgBox("Não foi possível selecionar os dados da conta principal,operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                Catch ex As Exception
                    Me.Enabled = True
                    utilitario.BarraProgressoFecha()
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                ' Each pass overwrites only the dates, values and IdConta, so every other field
                ' loaded from the main account is copied into each installment.
                Dim lngP As Integer
                For lngP = 0 To Me.grdViewContas.RowCount - 1

                    utilitario.BarraProgressoEditaValor(Me.grdViewContas.RowCount, lngP + 1, "Gravando conta aguarde...")

                    financeiro.Datas.DataEmissao = Me.grdViewContas.GetRowCellValue(lngP, "Emissão/Competência").ToString
                    financeiro.Datas.DataVencimento = Me.grdViewContas.GetRowCellValue(lngP, "Vencimento").ToString
                    financeiro.Valores.ValorBruto = Me.grdViewContas.GetRowCellValue(lngP, "Valor").ToString
                    financeiro.Valores.Desconto = 0
                    financeiro.Valores.Acrescimo = 0
                    ' With discount and surcharge forced to 0, the net value equals the gross
                    ' value of the row.
                    financeiro.Valores.ValorLiquido = Me.grdViewContas.GetRowCellValue(lngP, "Valor").ToString
                    financeiro.DadosGerais.IdConta = ""

                    ' If a save fails partway, the rows already saved are not undone by this
                    ' method; it only re-enables the form and stops.
                    Try
                        If financeiro.GravaConta() = False Then
                            Me.Enabled = True
                            utilitario.BarraProgressoFecha()
                            MsgBox("Não foi possível gravar os dados da conta,operação cancelada!", vbCritical, "Gw")
                            Exit Sub
                        End If
                    Catch ex As Exception
                        Me.Enabled = True
                        utilitario.BarraProgressoFecha()
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub
                    End Try

                Next

                utilitario.BarraProgressoFecha()
                Me.Enabled = True

                MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
                ' The form closes only after every row has been saved.
                Voltar()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one row per installment from the quantity in txtQtd and the main form's due date, and
    ''' returns False when the quantity is invalid or when an exception is caught, since a Function
    ''' that reaches its end without Return yields False.
    ''' </summary>
    Public Function GeraConta() As Boolean
        Try

            If IsNumeric(txtQtd.Text) = False Then
                MsgBox("Necessário informar a quantidade das contas,operação cancelada!", vbCritical, "Gw")
                txtQtd.Focus()
                Return False
            End If


            ' CDbl accepts fractions, but CInt below rounds them to even, so a quantity of 2.5
            ' produces 2 rows.
            If CDbl(txtQtd.Text) <= 0 Then
                MsgBox("Necessário informar a quantidade das contas,operação cancelada!", vbCritical, "Gw")
                txtQtd.Focus()
                Return False
            End If

            Me.Enabled = False

            Dim dtVencimento As Date = CDate(frm_financeiro_contas.dtpVencimento.EditValue)
            Dim dtEmissao As Date = CDate(frm_financeiro_contas.dtpEmissao.EditValue)

            ' A new table is built on each call, so earlier edits and deletions in the grid are
            ' discarded.
            dtContas = Nothing
            Me.dtContas = New DataTable
            Me.dtContas.Columns.Add("id", GetType(Double))
            Me.dtContas.Columns.Add("Fantasia", GetType(String))
            Me.dtContas.Columns.Add("Razão", GetType(String))
            Me.dtContas.Columns.Add("Emissão/Competência", GetType(Date))
            Me.dtContas.Columns.Add("Vencimento", GetType(Date))
            Me.dtContas.Columns.Add("Valor", GetType(Double))

            Dim i As Integer
            ' Example with a base due date of 10/01 and a quantity of 3: due dates 10/02, 10/03,
            ' 10/04; with option 0 the emission dates are 10/01, 10/02, 10/03.
            For i = 1 To CInt(txtQtd.Text)

                ' Each due date is computed from the base date, not from the previous one, so
                ' month-end clamping does not carry over: a base of 31/01 gives 28/02 (29/02 in a
                ' leap year), 31/03, 30/04.
                dtVencimento = CDate(frm_financeiro_contas.dtpVencimento.EditValue)
                dtVencimento = dtVencimento.AddMonths(i)

                ' Option 0 sets emission one month before the due date, option 1 on the due date
                ' itself, and any other option today's date.
                If optCompetencia.SelectedIndex = 0 Then
                    dtEmissao = dtVencimento.AddMonths(-1)
                ElseIf optCompetencia.SelectedIndex = 1 Then
                    dtEmissao = dtVencimento
                Else
                    dtEmissao = Date.Now.Date
                End If

                ' Fantasia, Razão and Valor are the same on every row and are copied from the main
                ' form's labels; the id is the installment number.
                Me.dtContas.Rows.Add(i, frm_financeiro_contas.lblFantasia.Text, frm_financeiro_contas.lblRazao.Text, dtEmissao, dtVencimento, frm_financeiro_contas.lblValorLiquido.Text)

            Next

            Me.grdControlContas.DataSource = dtContas
            Me.grdViewContas.BestFitColumns()
            Me.Enabled = True

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' The grid columns must exist before NovoForm clears the data source and resets the options.
    ''' </summary>
    Private Sub frm_financeiro_contas_programadas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        NovoForm()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub txtQtd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtd.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnGerarConta_Click(sender As System.Object, e As System.EventArgs) Handles btnGerarConta.Click
        GeraConta()
    End Sub

    ''' <summary>
    ''' Enter in the quantity box regenerates the rows, just like the generate button.
    ''' </summary>
    Private Sub txtQtd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            GeraConta()
        End If
    End Sub

    ''' <summary>
    ''' Delete in the grid removes the focused installment.
    ''' </summary>
    Private Sub grdControlContas_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlContas.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiConta()
        End If
    End Sub

    Private Sub btnNovoForm_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoForm.ItemClick
        NovoForm()
    End Sub

    Private Sub frm_financeiro_contas_programadas_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Shortcuts are ignored while the form is disabled during generation or saving, which
        ' keeps F5 from starting a second save.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If

        If e.KeyCode = Keys.F5 Then
            Me.GravaContasGeradas()
        End If

        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If

    End Sub

    Private Sub btnGerar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GravaContasGeradas()
    End Sub

    ''' <summary>
    ''' Passes the cell's current text to ValidaValorMonetarioDigitacao and uses the character it
    ''' returns; any exception is swallowed, so a key is never blocked by an error.
    ''' </summary>
    Private Sub txtValor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        Try
            Dim txt As DevExpress.XtraEditors.TextEdit = DirectCast(sender, DevExpress.XtraEditors.TextEdit)
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txt.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Marks each cell that GravaContasGeradas would reject in dark red with white text and paints
    ''' valid cells light yellow; negative row handles (group and special rows) are skipped.
    ''' </summary>
    Private Sub grdViewContas_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewContas.RowCellStyle
        Try

            If Me.grdViewContas.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If

            If e.Column.FieldName = "Emissão/Competência" Then
                If Not IsDate(e.CellValue) Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                Else

                    ' The emission cell turns dark red when it is later than the due date; a due
                    ' date that cannot be read leaves it yellow, because that cell is already
                    ' marked red.
                    If IsDate(Me.grdViewContas.GetRowCellValue(e.RowHandle, "Vencimento").ToString) Then

                        If CDate(e.CellValue) > CDate(Me.grdViewContas.GetRowCellValue(e.RowHandle, "Vencimento").ToString) Then
                            e.Appearance.BackColor = Color.DarkRed
                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.LightYellow
                            e.Appearance.ForeColor = Color.Black
                        End If

                    Else
                        e.Appearance.BackColor = Color.LightYellow
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If

            If e.Column.FieldName = "Vencimento" Then
                If Not IsDate(e.CellValue) Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LightYellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

            ' As in the save check, a value must be numeric and above zero to be shown as valid.
            If e.Column.FieldName = "Valor" Then
                If Not IsNumeric(e.CellValue) Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                Else
                    If CDec(e.CellValue) <= 0 Then
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.LightYellow
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub


End Class
