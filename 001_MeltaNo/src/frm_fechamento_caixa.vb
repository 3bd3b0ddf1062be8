''' <summary>
''' Lets an operator close the open cash session of this register and store: counted amounts are
''' typed per payment type, accumulated in gw_prefechamento and listed with a running total. Load
''' fills both grids and sets the initial float ValorTroco and the system total ValorCaixa, which
''' the closing checks later read. Closing validates the next float, copies the session's temporary
''' sales, products, deletions and counts into movement tables, deducts stock, writes the
''' reconciliation, marks the opening closed, optionally prints, and ends the application.
''' NumeroCaixa, NumeroFechamentoCaixa and Idloja scope every query.
''' </summary>
Public Class frm_fechamento_caixa
    ''' <summary>
    ''' System total of receipts for this opening, set by CarregaValorSistema; FechamentoCaixa
    ''' refuses to close with an empty launched list while this is above zero.
    ''' </summary>
    Dim ValorCaixa As Double
    ''' <summary>
    ''' Initial float read from the open gw_abertura_caixa row by CarregaTroco; it is added to
    ''' available cash in VerificaValorProximoCaixa and written as troco and troco_cx in every
    ''' reconciliation row.
    ''' </summary>
    Dim ValorTroco As Double
    ''' <summary>
    ''' Created on demand during closing only to run AnalisaRecebimentoCaixa, then released.
    ''' </summary>
    Dim vendas As cls_vendas

    ''' <summary>
    ''' Shared exit path for Escape, the third bar button and a missing open session; the form is
    ''' re-enabled before it is closed, undoing the disabled state FechamentoCaixa sets.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Converts any value to text, with null and DBNull becoming an empty string, and escapes
    ''' quotes and backslashes with MySqlHelper so names and descriptions can be placed inside the
    ''' single-quoted literals of the concatenated SQL statements.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
    ''' <summary>
    ''' Form-level shortcuts: the numeric keypad plus key opens the calculator, F5 starts the
    ''' closing and Escape leaves. Keys are ignored while the form is disabled, which is the state
    ''' FechamentoCaixa sets before its long run of statements, so F5 cannot start a second closing
    ''' meanwhile.
    ''' </summary>
    Private Sub frm_fechamento_caixa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.Add Then
            Calculadora()
        End If

        If e.KeyCode = Keys.F5 Then
            FechamentoCaixa()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    ''' <summary>
    ''' Resets both totals and the typed value, embeds the on-screen keypad, then loads the grids
    ''' and the two totals. Every step sits in one Try, so an exception stops the remaining loads
    ''' and is only logged.
    ''' </summary>
    Private Sub frm_fechamento_caixa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True

            ValorCaixa = 0
            ValorTroco = 0

            txtvalor.Text = ""

            ' The global gets the value-field label before the keypad form is created. TopLevel
            ' must be False because a top-level form cannot be added to another control's Controls
            ' collection; clearing the panel first keeps a single keypad instance in it.
            FormTecladoVirtual = "FECHAMENTO DE CAIXA VALOR"
            Dim frm As New frm_mini_teclado_geral
            frm.TopLevel = False
            pnteclado.Controls.Clear()
            pnteclado.Controls.Add(frm)
            frm.Show()

            ' Order: payment types and launched amounts fill the grids, then CarregaTroco sets
            ' ValorTroco, or closes the form when this register has no open session, and
            ' CarregaValorSistema sets ValorCaixa.
            CarregaFormasPagamento()
            CarregaLancados()
            CarregaTroco()
            CarregaValorSistema()

            ' With payment types available, focus starts on their grid so the operator can pick a
            ' type with the arrows and press Enter to jump to the value field; otherwise it starts
            ' on the value field.
            If grdViewPagamento.RowCount > 0 Then
                grdControlPagamento.Select()
            Else
                txtvalor.Select()
            End If

        Catch ex As Exception
            ' Errors go to GravaErroGeral with the Err number and description plus the exception;
            ' every handler in this form ends the same way, so a failure leaves the form open with
            ' whatever was loaded up to that point.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums total_recebimento of all non-excluded receipts whose numero_abertura equals
    ''' NumeroFechamentoCaixa. With no matching rows SUM returns NULL, the DBNull check skips the
    ''' assignment and ValorCaixa keeps the 0 set in Load; receipts of 40.00 and 25.50 give 65.50.
    ''' </summary>
    Private Sub CarregaValorSistema()

        Try
            Dim dttotal As New DataTable

            dttotal = RealizaConecaoMysqlDinamicaDataTable("select sum(total_recebimento) as total from gw_recebimento_caixa where numero_abertura='" & NumeroFechamentoCaixa & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

            If dttotal.Rows.Count > 0 Then
                If IsDBNull(dttotal.Rows(0)("total")) = False Then
                    ValorCaixa = dttotal.Rows(0)("total")
                End If
            End If

            dttotal = Nothing


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the payment-type grid from scratch: columns are declared by field name, then a
    ''' DataTable with the same three names is bound, so the names must match exactly, including the
    ''' accent in Descrição. The id column is hidden but kept because GravaLancamento reads it from
    ''' the focused row.
    ''' </summary>
    Private Sub CarregaFormasPagamento()

        Try

            grdControlPagamento.DataSource = Nothing

            Dim num As Integer = GeraNumeroRandow()

            Dim colunas As DevExpress.XtraGrid.Columns.GridColumn

            Dim gridView As DevExpress.XtraGrid.Views.Base.ColumnView = grdControlPagamento.MainView
            gridView.Columns.Clear()

            colunas = gridView.Columns.AddField("id")
            colunas.VisibleIndex = grdViewPagamento.Columns.Count
            colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.Width = 0
            colunas.Visible = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False

            ' Memo editors combined with RowAutoHeight below let long descriptions and types wrap
            ' onto several lines instead of being cut off.
            Dim editor1 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            Dim editor2 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()

            colunas = gridView.Columns.AddField("Descrição")
            colunas.VisibleIndex = grdViewPagamento.Columns.Count
            colunas.DisplayFormat.FormatType.ToString()
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False
            colunas.ColumnEdit = editor1

            colunas = gridView.Columns.AddField("Tipo")
            colunas.VisibleIndex = grdViewPagamento.Columns.Count
            colunas.DisplayFormat.FormatType.ToString()
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.ColumnEdit = editor2
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False

            ' The local table defines the bound schema; id is typed Double, so the database id is
            ' converted when rows are added.
            Dim dttabela As New DataTable
            dttabela.Columns.Add("id", GetType(Double))
            dttabela.Columns.Add("Descrição", GetType(String))
            dttabela.Columns.Add("Tipo", GetType(String))

            Dim dt As New DataTable
            ' Two queries fix the display order: first the ESPECIE and CHEQUE types sorted by tipo
            ' descending, which puts ESPECIE before CHEQUE, then every other type ascending. Only
            ' types not hidden from the point of sale and not excluded for this store are listed.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & Idloja & "' and (tipo='ESPECIE' or tipo='CHEQUE')  order by tipo desc", 1, 30, True)

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1

                    ' The source column descricao feeds the grid field Descrição, and tipo feeds
                    ' Tipo.
                    dttabela.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("descricao"), dt.Rows(i)("tipo"))

                Next
            End If

            dt = Nothing

            ' The filter is the exact complement of the first query, so each type appears once:
            ' with tipos CHEQUE, ESPECIE, B and A the grid lists ESPECIE, CHEQUE, A, B.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & Idloja & "' and tipo<>'ESPECIE' and tipo<>'CHEQUE' order by tipo asc", 1, 30, True)

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1

                    dttabela.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("descricao"), dt.Rows(i)("tipo"))

                Next
            End If

            ' Data is bound before the view styling so BestFitColumns sizes the columns to the
            ' loaded rows.
            grdControlPagamento.DataSource = dttabela

            grdViewPagamento.RowHeight = 20
            grdViewPagamento.OptionsView.RowAutoHeight = True
            grdViewPagamento.BestFitColumns()
            grdViewPagamento.OptionsView.ShowGroupPanel = False
            ' A new 12-point font keeps the current family and is applied to both the header and
            ' the rows.
            Dim Fonte As New Font(grdViewPagamento.Appearance.Row.Font.Name, 12)
            grdViewPagamento.Appearance.HeaderPanel.Font = Fonte
            grdViewPagamento.Appearance.Row.Font = Fonte

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Non-numeric text is cleared at once, so GravaLancamento finds txtvalor either empty or
    ''' numeric.
    ''' </summary>
    Private Sub txtvalor_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtvalor.EditValueChanged
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Records in the shared FormTecladoVirtual and FormCalculadora values that the value field is
    ''' the active one; the txttroco focus handler switches them to the TROCO variants.
    ''' </summary>
    Private Sub txtvalor_GotFocus(sender As Object, e As System.EventArgs) Handles txtvalor.GotFocus
        FormTecladoVirtual = "FECHAMENTO DE CAIXA VALOR"
        FormCalculadora = "FECHAMENTO DE CAIXA"
    End Sub

    Private Sub txtvalor_InvalidValue(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles txtvalor.InvalidValue

    End Sub

    ''' <summary>
    ''' Enter in the value field records the amount against the payment type focused in the upper
    ''' grid, the same action as SimpleButton1.
    ''' </summary>
    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaLancamento()
        End If
    End Sub

    ''' <summary>
    ''' Each typed character is replaced by what ValidaValorMonetarioDigitacao returns for it given
    ''' the current text, so that helper decides which keys reach the field.
    ''' </summary>
    Private Sub txtvalor_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    ''' <summary>
    ''' Same rule as txtvalor: non-numeric text is cleared, and FechamentoCaixa later treats an
    ''' empty next-float field as 0.
    ''' </summary>
    Private Sub txttroco_EditValueChanged(sender As Object, e As System.EventArgs) Handles txttroco.EditValueChanged
        If IsNumeric(txttroco.Text) = False Then
            txttroco.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' While the next-float field has focus, the shared values carry the TROCO labels instead of
    ''' the value-field ones.
    ''' </summary>
    Private Sub txttroco_GotFocus(sender As Object, e As System.EventArgs) Handles txttroco.GotFocus
        FormTecladoVirtual = "FECHAMENTO DE CAIXA TROCO"
        FormCalculadora = "FECHAMENTO DE CAIXA TROCO"
    End Sub

    Private Sub txttroco_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttroco.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txttroco.Text)
    End Sub
    ''' <summary>
    ''' Adds the typed amount to the focused payment type for this register and closing. An existing
    ''' gw_prefechamento row for the same id_pag is updated with the sum; otherwise a row is
    ''' inserted with description, type and the opening operator's code and name.
    ''' </summary>
    Public Sub GravaLancamento()
        Try

            Dim dttabela As DataTable

            ' Nothing can be recorded without a payment type, and GetFocusedDataRow can still
            ' return Nothing when no row is focused, hence both guards.
            If grdViewPagamento.RowCount <= 0 Then Exit Sub

            Dim dtrow As DataRow

            dtrow = grdViewPagamento.GetFocusedDataRow

            If IsNothing(dtrow) Then Exit Sub

            ' Together with the next check this rejects empty, non-numeric, zero and negative
            ' values; in the second check the text is converted to a number for the comparison, so
            ' a typed 0 is refused with the same message.
            If IsNumeric(txtvalor.Text) = False Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtvalor.Select()
                Exit Sub
            End If

            If txtvalor.Text <= 0 Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtvalor.Select()
                Exit Sub
            End If

            dttabela = New DataTable

            ' Looks up an earlier entry for the same register, closing and payment type, so
            ' repeated entries for one type accumulate in a single row instead of adding
            ' duplicates.
            dttabela = RealizaConecaoMysqlDinamicaDataTable("select id_pag,valor from gw_prefechamento where numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and id_pag='" & dtrow("id").ToString & "' and idloja='" & Idloja & "'", 1, 30, True)

            If dttabela.Rows.Count > 0 Then

                Dim valor As Double = txtvalor.Text

                ' Worked example: a stored 50.00 plus a typed 30.00 gives 80.00, which is
                ' converted to text and passed through FormataMoedaMysql before the update.
                valor = CDbl(dttabela.Rows(0)("valor")) + valor

                Dim svalor As String = valor

                RealizaConecaoMysqlDinamicaDataTable("update gw_prefechamento set valor='" & FormataMoedaMysql(svalor) & "' where numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' and id_pag='" & dtrow("id").ToString & "'", 1, 30, True)

            Else
                ' First entry for this type: the typed text goes straight through
                ' FormataMoedaMysql, and description and type are escaped with TextoSql because
                ' they are free text.
                Dim svalor As String = txtvalor.Text

                RealizaConecaoMysqlDinamicaDataTable("insert into gw_prefechamento (idloja,numero_caixa,id_pag,descricao_pag,tipo_pag,valor,codigo_operador,nome_operador,numero_fechamento) values ('" & Idloja & "','" & NumeroCaixa & "','" & dtrow("id").ToString & "','" & TextoSql(dtrow("Descrição")) & "','" & TextoSql(dtrow("Tipo")) & "','" & FormataMoedaMysql(svalor) & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & NumeroFechamentoCaixa & "')", 1, 30, True)
            End If

            ' Reloads the lower grid so its footer total includes the new amount, then clears the
            ' field and returns focus to the payment grid for the next type.
            CarregaLancados()

            txtvalor.Text = ""

            grdControlPagamento.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the launched-amounts grid from gw_prefechamento for this store, register and
    ''' closing, ordered by description. Columns are declared with the same field names as the bound
    ''' DataTable; Tipo is loaded but hidden, and Valor shows currency with a Sum footer so the
    ''' operator sees the counted total.
    ''' </summary>
    Private Sub CarregaLancados()
        Try

            grdControlLancados.DataSource = Nothing

            Dim num As Integer = NumeroAleatorio.Next(NumeroInicialAleatorio, NumeroFinalAleatorio)

            Dim colunas As DevExpress.XtraGrid.Columns.GridColumn

            Dim gridView As DevExpress.XtraGrid.Views.Base.ColumnView = grdControlLancados.MainView
            gridView.Columns.Clear()

            colunas = gridView.Columns.AddField("id")
            colunas.VisibleIndex = grdViewLancados.Columns.Count
            colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.Width = 0
            colunas.Visible = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False

            Dim editor1 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            Dim editor2 As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()

            colunas = gridView.Columns.AddField("Descrição")
            colunas.VisibleIndex = grdViewLancados.Columns.Count
            colunas.DisplayFormat.FormatType.ToString()
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False
            colunas.ColumnEdit = editor1

            colunas = gridView.Columns.AddField("Tipo")
            colunas.VisibleIndex = grdViewLancados.Columns.Count
            colunas.DisplayFormat.FormatType.ToString()
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.Visible = False
            colunas.ColumnEdit = editor2
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False

            colunas = gridView.Columns.AddField("Valor")
            colunas.VisibleIndex = grdViewLancados.Columns.Count
            colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False

            ' The {0:c2} format follows the current culture's currency with two decimals; the
            ' footer sum and the group summary use the same format.
            colunas.DisplayFormat.FormatString = "{0:c2}"
            colunas.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]

            colunas.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")
            Dim GroupItem As New DevExpress.XtraGrid.GridGroupSummaryItem()
            GroupItem.FieldName = "Valor"
            GroupItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            GroupItem.DisplayFormat = "{0:c2}"
            GroupItem.ShowInGroupColumnFooter = colunas
            Me.grdViewLancados.GroupSummary.Add(GroupItem)

            ' Adicionar o botão para excluir
            Dim btnExcluirFormaPagamento As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            ' The Excluir cell shows only a delete button with its text editor hidden; the click
            ' handler reads the cell text, which is why the row id is also stored in Excluir
            ' below.
            btnExcluirFormaPagamento.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            btnExcluirFormaPagamento.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnExcluirFormaPagamento.ButtonClick, AddressOf btnExcluirFormaPagamento_ButtonClick

            colunas = gridView.Columns.AddField("Excluir")
            colunas.VisibleIndex = grdViewLancados.Columns.Count
            colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            colunas.OptionsFilter.AllowFilter = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
            colunas.OptionsColumn.AllowMove = False
            colunas.ColumnEdit = btnExcluirFormaPagamento

            Dim dttabela As New DataTable
            dttabela.Columns.Add("id", GetType(Double))
            dttabela.Columns.Add("Descrição", GetType(String))
            dttabela.Columns.Add("Tipo", GetType(String))
            dttabela.Columns.Add("Valor", GetType(Double))
            ' Excluir is added without a type and so defaults to String, holding the id as text
            ' for the button.
            dttabela.Columns.Add("Excluir")

            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_prefechamento where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' order by descricao_pag asc", 1, 30, True)

            ' totaldinheiro starts at 0 by default and is increased by each row's valor.
            Dim totaldinheiro As Double

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1

                    ' The fifth value repeats the row id to fill Excluir, so a click on that row's
                    ' button knows which gw_prefechamento row to delete.
                    dttabela.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("descricao_pag"), dt.Rows(i)("tipo_pag"), dt.Rows(i)("valor"), dt.Rows(i)("id"))

                    totaldinheiro = totaldinheiro + CDbl(dt.Rows(i)("valor"))

                Next

            End If

            grdControlLancados.DataSource = dttabela

            grdViewLancados.RowHeight = 20
            grdViewLancados.OptionsView.RowAutoHeight = True
            grdViewLancados.BestFitColumns()
            grdViewLancados.OptionsView.ShowGroupPanel = False
            ' ShowFooter is what makes the Sum set on the Valor column visible under the grid.
            grdViewLancados.OptionsView.ShowFooter = True

            ' A 14-point font, larger than the payment grid's, is applied to headers, rows and the
            ' footer that shows the total.
            Dim Fonte As New Font(grdViewLancados.Appearance.Row.Font.Name, 14)
            grdViewLancados.Appearance.HeaderPanel.Font = Fonte
            grdViewLancados.Appearance.Row.Font = Fonte

            Dim FonteRodape As New Font(grdViewLancados.Appearance.FooterPanel.Font.Name, 14)
            grdViewLancados.Appearance.FooterPanel.Font = FonteRodape
            grdViewLancados.Appearance.FooterPanel.Font = FonteRodape

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The sender is the button editor of the clicked cell, and its text is that row's Excluir
    ''' value, the gw_prefechamento id; the text property is read through late binding.
    ''' </summary>
    Private Sub btnExcluirFormaPagamento_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluiFormaLancada(sender.text)
    End Sub
    ''' <summary>
    ''' Deletes one launched amount by id and reloads the grid. Text that is not numeric, such as an
    ''' empty cell, deletes nothing but still refreshes the list.
    ''' </summary>
    Private Sub ExcluiFormaLancada(IdFormaPagamento As String)
        Try
            If IsNumeric(IdFormaPagamento) Then
                Dim num As Integer = NumeroAleatorio.Next(NumeroInicialAleatorio, NumeroFinalAleatorio)

                ' The delete matches on id only; the id comes from the grid, which was itself
                ' loaded for this store, register and closing.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_prefechamento where id='" & IdFormaPagamento & "'", 1, 30, True)

            End If

            CarregaLancados()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' SimpleButton1 records the amount the same way as pressing Enter in the value field.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        GravaLancamento()
    End Sub

    Private Sub grdControlPagamento_Click(sender As System.Object, e As System.EventArgs) Handles grdControlPagamento.Click

    End Sub

    ''' <summary>
    ''' Enter in the payment grid moves to the value field, so choosing a type and typing the amount
    ''' can be done entirely from the keyboard.
    ''' </summary>
    Private Sub grdControlPagamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlPagamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtvalor.Select()
        End If
    End Sub

    Private Sub grdControlLancados_Click(sender As System.Object, e As System.EventArgs) Handles grdControlLancados.Click

    End Sub

    ''' <summary>
    ''' The Delete key on the launched grid removes the focused entry through the same
    ''' ExcluiFormaLancada path as the row button.
    ''' </summary>
    Private Sub grdControlLancados_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlLancados.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If grdViewLancados.RowCount <= 0 Then Exit Sub

                Dim dtrow As DataRow

                dtrow = grdViewLancados.GetFocusedDataRow

                If IsNothing(dtrow) = False Then
                    ExcluiFormaLancada(dtrow("id").ToString())
                End If

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the float of the open (fechado=0) opening record of this register. A positive float
    ''' shows a reminder to keep that amount out of the count and stores it in ValorTroco; zero
    ''' shows a notice and stores 0. With no open record the session cannot be closed, so the form
    ''' is closed.
    ''' </summary>
    Private Sub CarregaTroco()
        Try
            Dim dtcaixa As New DataTable

            dtcaixa = RealizaConecaoMysqlDinamicaDataTable("select troco from gw_abertura_caixa where numero_caixa='" & NumeroCaixa & "' and fechado=0 and idloja='" & Idloja & "'", 1, 30, True)

            If dtcaixa.Rows.Count > 0 Then
                If CDbl(dtcaixa.Rows(0)("troco")) > 0 Then
                    ' The float is formatted with two decimals for the reminder, e.g. a float of
                    ' 100 appears as the R$ amount inside the label text.
                    lbltroco.Text = "IMPORTANTE NÃO INCLUA NA" & vbCrLf & "SOMATÓRIA O TROCO INICIAL" & vbCrLf & "COM O FATURAMENTO" & vbCrLf & "(SEPARE O VALOR DE R$ " & FormataMoedaBrasil2CasasDecimais(dtcaixa.Rows(0)("troco")) & vbCrLf & " QUE FOI O SEU TROCO INICIAL )"
                    ValorTroco = dtcaixa.Rows(0)("troco")
                Else
                    lbltroco.Text = "TROCO INICIAL NÃO FOI INFORMADO"
                    ValorTroco = 0

                End If
            Else
                MsgBox("Não foi possível selecionar o registro de abertura de caixa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                lbltroco.Text = "TROCO INICIAL NÃO FOI INFORMADO"
                ValorTroco = 0
                VoltaTela()
                Exit Sub
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The first bar button starts the closing, the same as F5.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        FechamentoCaixa()
    End Sub

    ''' <summary>
    ''' Checks that the float requested for the next session can be covered by cash on hand:
    ''' dinheiro plus cheque receipts of this register, plus ValorTroco, minus open payments in
    ''' gw_pagamento_caixa. Returns True when txttroco is not numeric or the amount fits, and False
    ''' after a message otherwise; an exception also yields False so the closing stops.
    ''' </summary>
    Private Function VerificaValorProximoCaixa() As Boolean
        Try
            Dim valor_informado As Double = 0
            Dim valor_pagamentos As Double = 0
            Dim valor_dinheiro As Double = 0
            Dim valor_troco_inicial As Double = 0

            Dim dtcaixa As New DataTable

            If IsNumeric(txttroco.Text) Then
                valor_informado = txttroco.Text
                ' The receipt sums filter by register, store and excluido only, not by opening
                ' number; SUM gives NULL when nothing matches, which the DBNull checks leave as 0.
                dtcaixa = RealizaConecaoMysqlDinamicaDataTable("select sum(dinheiro) as dinheiro,sum(cheque)as cheque,sum(cartao) as cartao,sum(ticket) as ticket from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                If dtcaixa.Rows.Count > 0 Then
                    If IsDBNull(dtcaixa.Rows(0)("dinheiro")) = False Then
                        valor_dinheiro = dtcaixa.Rows(0)("dinheiro")
                    End If
                    If IsDBNull(dtcaixa.Rows(0)("cheque")) = False Then
                        valor_dinheiro = valor_dinheiro + CDbl(dtcaixa.Rows(0)("cheque"))
                    End If
                End If

                Dim dtpagamento As New DataTable
                dtpagamento = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor  from gw_pagamento_caixa where numero_caixa='" & NumeroCaixa & "' and fechado=0 and idloja='" & Idloja & "'", 1, 30, True)

                If dtpagamento.Rows.Count > 0 Then
                    If IsDBNull(dtpagamento.Rows(0)("valor")) = True Then
                        valor_pagamentos = 0
                    Else
                        valor_pagamentos = dtpagamento.Rows(0)("valor")
                    End If
                End If

                ' Worked example: dinheiro 300, cheque 100, ValorTroco 50 and payments 120 give
                ' 330; a next float of 400 is refused, while 330 passes because only a strictly
                ' larger value is rejected.
                valor_dinheiro = valor_dinheiro + ValorTroco - valor_pagamentos

                If valor_informado > valor_dinheiro Then
                    MsgBox("Não há dinheiro suficiente para o troco do próximo caixa,operação cancelada!", MsgBoxStyle.Critical, "Gw")

                    Return False

                End If
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the whole closing. Validations first, then a final confirmation; after Yes the form is
    ''' disabled and a fixed sequence of statements runs in which every copy into a movement table
    ''' precedes the delete of its temporary source, and the reconciliation reads gw_prefechamento
    ''' before it is emptied. At the end the application terminates.
    ''' </summary>
    Private Sub FechamentoCaixa()
        Try

            Dim valor_dinheiro As Double
            Dim valor_cheque As Double
            Dim valor_cartao As Double
            Dim valor_ticket As Double
            Dim dtfaturamento As DataTable
            Dim dtConsultaGerenteVirtual As DataTable
            Dim num_pedido As Double
            Dim qtd_pedidos As Double
            Dim contador_mesa As Long
            Dim contador_transferencia As Long
            Dim contador_excluidos As Long
            Dim contador_desconto As Long

            ' A non-numeric CodigoGerente means no manager was set, so the opening operator's code
            ' and name are recorded as manager in the reconciliation and on the closed opening
            ' record.
            If IsNumeric(CodigoGerente) = False Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If

            ' Writing 0 into an empty or invalid field lets the numeric comparisons below run
            ' without conversion errors.
            If IsNumeric(txttroco.Text) = False Then
                txttroco.Text = 0
            End If

            ' An empty launched list is accepted only when ValorCaixa is 0, i.e. no receipt was
            ' recorded for this opening.
            If grdViewLancados.RowCount <= 0 Then

                '' verifica se a pessoa informou o dinheiro logo,se tem valor nesse caixa
                If ValorCaixa > 0 Then
                    MsgBox("Necessário lançar os recebimentos efetuados!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub

                End If

            End If

            If txttroco.Text <= 0 Then
                If ValorTroco > 0 Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter keeps the
                    ' session open.
                    Dim resp As Integer = MsgBox("O valor de troco para o próximo período esta zerado você confirma assim mesmo o fechamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw")
                    If resp = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

            End If

            ' Only a positive next float is checked against available cash; zero was already
            ' confirmed above.
            If txttroco.Text > 0 Then
                If VerificaValorProximoCaixa() = False Then
                    Exit Sub
                End If

            End If

            ' Closing also defaults to No; only an explicit Yes proceeds, and No simply returns
            ' with the form unchanged.
            Dim res As Integer = MsgBox("Você confirma o fechamento do caixa?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw")

            If res = MsgBoxResult.Yes Then
                ' Disabling the form blocks further input and the KeyDown shortcuts; each DoEvents
                ' after a Description change lets the progress bar repaint between the blocking
                ' statements.
                Me.Enabled = False
                prgbarra.Visible = True
                prgbarra.Description = "Iniciando..."
                My.Application.DoEvents()

                txtvalor.Enabled = False

                prgbarra.Description = "Editando dados de Abertura..."
                My.Application.DoEvents()

                ''grava fechamento caixa
                RealizaConecaoMysqlDinamicaDataTable("update gw_abertura_caixa set datahorafechamento='" & ObterDataHoraPadraoMysql() & "' where id='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' The next float text is normalised once by FormataMoedaMysql and reused in
                ' gw_troco and every gw_preconciliacao row.
                Dim valortrocoproximo As String

                If IsNumeric(txttroco.Text) = False Then
                    valortrocoproximo = "0"
                Else
                    valortrocoproximo = txttroco.Text
                End If

                valortrocoproximo = FormataMoedaMysql(valortrocoproximo)

                prgbarra.Description = "Editando Numero de Atendimento..."
                My.Application.DoEvents()

                ' Attendance counts tied to this closing are flagged as closed.
                RealizaConecaoMysqlDinamicaDataTable("update gw_numeropessoas set fechado=1 where numero_fechamento='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                prgbarra.Description = "Editando Fechamento..."
                My.Application.DoEvents()

                ' Table closings and open transfers still carrying numero_abertura 0 are attached
                ' to this session, together with its base date and period; the per-order counts
                ' below read these tables.
                RealizaConecaoMysqlDinamicaDataTable("update gw_fechadas_mesas set numero_abertura='" & NumeroFechamentoCaixa & "',data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "' where numero_abertura=0 and idloja='" & Idloja & "'", 1, 30, True)

                prgbarra.Description = "Editando Transferencia..."
                My.Application.DoEvents()

                RealizaConecaoMysqlDinamicaDataTable("update gw_trans_mesas set numero_abertura='" & NumeroFechamentoCaixa & "' where numero_abertura=0 and finalizado=0 and idloja='" & Idloja & "'", 1, 30, True)

                prgbarra.Description = "Editando Troco Próximo..."
                My.Application.DoEvents()

                ' One gw_troco row stores the float left for the next session, stamped with the
                ' opening operator and the current time.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_troco (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,datahora,troco) values ('" & Idloja & "','" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & valortrocoproximo & "')", 1, 30, True)


                dtfaturamento = New DataTable

                prgbarra.Description = "Selecionando Faturamento..."
                My.Application.DoEvents()

                ''''''TIPO INTERFACE GW EM CN
                'lista aqui apenas se contingenciado
                If IsNothing(vendas) Then
                    ' cls_vendas is created only when needed; any exception from
                    ' AnalisaRecebimentoCaixa is swallowed so the closing continues, and after a
                    ' successful run the field is released.
                    vendas = New cls_vendas()
                End If
                Try

                    vendas.AnalisaRecebimentoCaixa()
                    vendas = Nothing
                Catch ex As Exception

                End Try
                'FIM

                dtfaturamento = RealizaConecaoMysqlDinamicaDataTable("select sum(dinheiro) as dinheiro,sum(cheque) as cheque,sum(cartao) as cartao,sum(ticket) as ticket from gw_recebimento_caixa where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                ' vendadinheiro adds dinheiro, cheque, cartao and ticket of this session's
                ' non-excluded receipts, e.g. 200 + 50 + 300 + 0 = 550, read before
                ' gw_recebimento_caixa is emptied below; it becomes total_sistema in the
                ' reconciliation. DataRow lookups by name ignore case, so "Dinheiro" finds the
                ' dinheiro alias.
                Dim vendadinheiro As String
                If dtfaturamento.Rows.Count > 0 Then

                    If IsDBNull(dtfaturamento.Rows(0)("Dinheiro")) = False Then
                        valor_dinheiro = dtfaturamento.Rows(0)("Dinheiro")
                    Else
                        valor_dinheiro = 0
                    End If

                    If IsDBNull(dtfaturamento.Rows(0)("Cheque")) = False Then
                        valor_cheque = dtfaturamento.Rows(0)("Cheque")
                    Else
                        valor_cheque = 0
                    End If

                    If IsDBNull(dtfaturamento.Rows(0)("Cartao")) = False Then
                        valor_cartao = dtfaturamento.Rows(0)("Cartao")
                    Else
                        valor_cartao = 0
                    End If

                    If IsDBNull(dtfaturamento.Rows(0)("Ticket")) = False Then
                        valor_ticket = dtfaturamento.Rows(0)("Ticket")
                    Else
                        valor_ticket = 0
                    End If

                    ' Assigning the Double sum to a String converts it to text using the current
                    ' culture before FormataMoedaMysql reformats it; an empty result set gives "0"
                    ' instead.
                    vendadinheiro = valor_dinheiro + valor_cheque + valor_cartao + valor_ticket

                Else
                    vendadinheiro = "0"

                End If

                vendadinheiro = FormataMoedaMysql(vendadinheiro)

                dtfaturamento = Nothing

                dtConsultaGerenteVirtual = New DataTable

                prgbarra.Description = "Editando Gerente Virtual..."

                My.Application.DoEvents()

                ' Grouping by numero_pedido yields one row per order of this session; only orders
                ' with a mesa get a gw_caixa_gerentevirtual row with four counts.
                dtfaturamento = RealizaConecaoMysqlDinamicaDataTable("select cupom,numero_pedido,mesa from gw_recebimento_caixa where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and excluido=0 and idloja='" & Idloja & "' group by numero_pedido", 1, 30, True)

                If dtfaturamento.Rows.Count > 0 Then
                    qtd_pedidos = 1
                    For i As Integer = 0 To dtfaturamento.Rows.Count - 1

                        qtd_pedidos = qtd_pedidos + 1

                        ' Counters are reset for each order so one order's counts never carry over
                        ' into the next.
                        contador_mesa = 0
                        contador_excluidos = 0
                        contador_transferencia = 0
                        contador_desconto = 0

                        If IsDBNull(dtfaturamento.Rows(i)("Mesa")) = False Then

                            ''''''''select mesa sem transferencia
                            dtConsultaGerenteVirtual = RealizaConecaoMysqlDinamicaDataTable("select count(mesa) as contadormesa,mesa,id,numero_pedido from gw_fechadas_mesas where idloja='" & Idloja & "' and numero_pedido='" & TextoSql(dtfaturamento.Rows(i)("numero_pedido")) & "'", 1, 30, True)

                            ' contador_mesa is the number of gw_fechadas_mesas rows for this
                            ' order; a COUNT without GROUP BY returns one row, and the empty and
                            ' DBNull branches fall back to 0.
                            If dtConsultaGerenteVirtual.Rows.Count > 0 Then
                                If IsDBNull(dtConsultaGerenteVirtual.Rows(0)("contadormesa")) = False Then
                                    contador_mesa = dtConsultaGerenteVirtual.Rows(0)("contadormesa")
                                Else
                                    contador_mesa = 0
                                End If
                            Else
                                contador_mesa = 0
                            End If

                            dtConsultaGerenteVirtual = Nothing

                            ''''''''conta somente em mesa_origem e tira os que estavam em mesas
                            dtConsultaGerenteVirtual = RealizaConecaoMysqlDinamicaDataTable("select count(mesa_origem) as contador from gw_trans_mesas where numero_pedido='" & TextoSql(dtfaturamento.Rows(i)("numero_pedido")) & "' and idloja='" & Idloja & "' group by mesa_destino", 1, 30, True)
                            ' The transfer query groups by mesa_destino, so several rows can
                            ' return and only the first returned group's count is used; moves of 2
                            ' to one table and 1 to another give 2 or 1 depending on which group
                            ' comes first.
                            If dtConsultaGerenteVirtual.Rows.Count > 0 Then
                                If IsDBNull(dtConsultaGerenteVirtual.Rows(0)("Contador")) = False Then
                                    contador_transferencia = dtConsultaGerenteVirtual.Rows(0)("Contador")
                                Else
                                    contador_transferencia = 0
                                End If
                            Else
                                contador_transferencia = 0
                            End If

                            dtConsultaGerenteVirtual = Nothing

                            ' contador_excluidos counts this order's items marked excluido=1 in
                            ' gw_mov_mesas; it must run here, before those rows are deleted later
                            ' in this method.
                            dtConsultaGerenteVirtual = RealizaConecaoMysqlDinamicaDataTable("select count(mesa) as contador from gw_mov_mesas where idloja='" & Idloja & "' and numero_pedido='" & TextoSql(dtfaturamento.Rows(i)("numero_pedido")) & "' and excluido=1", 1, 30, True)

                            If dtConsultaGerenteVirtual.Rows.Count > 0 Then
                                If IsDBNull(dtConsultaGerenteVirtual.Rows(0)("Contador")) = False Then
                                    contador_excluidos = dtConsultaGerenteVirtual.Rows(0)("Contador")
                                Else
                                    contador_excluidos = 0
                                End If

                            Else
                                contador_excluidos = 0
                            End If

                            dtConsultaGerenteVirtual = Nothing

                            ' contador_desconto counts this order's active (excluido=0) rows in
                            ' gw_desconto_produto.
                            dtConsultaGerenteVirtual = RealizaConecaoMysqlDinamicaDataTable("select count(mesa) as contador from gw_desconto_produto where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & TextoSql(dtfaturamento.Rows(i)("numero_pedido")) & "'", 1, 30, True)
                            If dtConsultaGerenteVirtual.Rows.Count > 0 Then
                                If IsDBNull(dtConsultaGerenteVirtual.Rows(0)("Contador")) = False Then
                                    contador_desconto = dtConsultaGerenteVirtual.Rows(0)("Contador")
                                Else
                                    contador_desconto = 0
                                End If
                            Else
                                contador_desconto = 0
                            End If

                            dtConsultaGerenteVirtual = Nothing

                            ' One row per order with a mesa stores the four counts along with
                            ' register, operator, closing number, base date and current time; mesa
                            ' and numero_pedido are escaped because they come from data.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_caixa_gerentevirtual (numero_caixa,idloja,codigo_operador,nome_operador,numero_fechamento,data_base,datahora,mesa,fechamento,transferencia,excluidos,desconto,numero_pedido) values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & NumeroFechamentoCaixa & "','" & DataBaseMovimentoCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(dtfaturamento.Rows(i)("Mesa")) & "','" & contador_mesa & "','" & contador_transferencia & "','" & contador_excluidos & "','" & contador_desconto & "','" & TextoSql(dtfaturamento.Rows(i)("numero_pedido")) & "')", 1, 30, True)

                        End If

                    Next


                End If


                '''' baixa de estoque fisico CD
                '' nao realiza quando bilheteria,pois a baixa é feita com documento fiscal de efd
                prgbarra.Description = "Editando Baixa de Estoque..."
                My.Application.DoEvents()

                ' Three sources are processed in turn, table orders, counter items and delivery
                ' items, each limited to baixa=1, non-excluded rows of this session and summed per
                ' product and stock location; register losses follow. Skipped entirely when
                ' BaixaCheckOutEstoque is True.
                If ModuloVendaGeral <> "BILHETERIA" And BaixaCheckOutEstoque = False Then

                    Dim dtBaixaEstoque As New DataTable
                    dtBaixaEstoque = Nothing
                    Dim setor_estoque As String
                    Dim id_setor_estoque As String

                    ''Inserção de pedidos online,delivery ligar,balcão e mesas
                    dtBaixaEstoque = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,sum(qtd)as qtd,id_estoque,descricao_estoque from gw_mov_mesas where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and excluido=0 and idloja='" & Idloja & "' group by codigo_produto,id_estoque", 1, 30, True)

                    If dtBaixaEstoque.Rows.Count > 0 Then
                        ' num_pedido only numbers the progress shown in the window title, e.g. "3
                        ' de 12", and restarts at 1 for each source.
                        num_pedido = 1

                        For i As Integer = 0 To dtBaixaEstoque.Rows.Count - 1

                            Me.Text = "Baixando estoque Aguarde..." & num_pedido & " de " & dtBaixaEstoque.Rows.Count

                            ' An empty stock description maps to location id 0 named ESTOQUE
                            ' CENTRAL; otherwise the row's own stock id and description are passed
                            ' on.
                            If dtBaixaEstoque.Rows(i)("descricao_estoque") = "" Then
                                id_setor_estoque = "0"
                                setor_estoque = "ESTOQUE CENTRAL"
                            Else
                                id_setor_estoque = dtBaixaEstoque.Rows(i)("id_estoque")
                                setor_estoque = dtBaixaEstoque.Rows(i)("descricao_estoque")
                            End If

                            ' Each grouped quantity goes to AlteracaoHistoricoProduto with origin
                            ' FECHAMENTO DE CAIXA and this closing number, with the store id given
                            ' for both store arguments and the opening operator as user.
                            AlteracaoHistoricoProduto(Idloja, Idloja, DataBaseMovimentoCaixa, NumeroCaixa, dtBaixaEstoque.Rows(i)("codigo_produto"), dtBaixaEstoque.Rows(i)("Qtd"), False, "FECHAMENTO DE CAIXA", NumeroFechamentoCaixa, id_setor_estoque, setor_estoque, "", "", CodigoUsuarioAbertura, NomeUsuarioAbertura, False)
                            num_pedido = num_pedido + 1
                        Next


                    End If

                    dtBaixaEstoque = Nothing

                    ''Inserção de pedidos online,delivery ligar,balcão e mesas
                    dtBaixaEstoque = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,sum(qtd)as qtd,id_estoque,descricao_estoque from gw_balcao_temp where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and excluido=0 and idloja='" & Idloja & "' group by codigo_produto,id_estoque", 1, 30, True)

                    If dtBaixaEstoque.Rows.Count > 0 Then
                        num_pedido = 1
                        For i As Integer = 0 To dtBaixaEstoque.Rows.Count - 1

                            Me.Text = "Baixando estoque Aguarde..." & num_pedido & " de " & dtBaixaEstoque.Rows.Count

                            ' Same location rule as for table orders, applied to the counter
                            ' items.
                            If dtBaixaEstoque.Rows(i)("descricao_estoque") = "" Then
                                id_setor_estoque = "0"
                                setor_estoque = "ESTOQUE CENTRAL"
                            Else
                                id_setor_estoque = dtBaixaEstoque.Rows(i)("id_estoque")
                                setor_estoque = dtBaixaEstoque.Rows(i)("descricao_estoque")
                            End If

                            AlteracaoHistoricoProduto(Idloja, Idloja, DataBaseMovimentoCaixa, NumeroCaixa, dtBaixaEstoque.Rows(i)("codigo_produto"), dtBaixaEstoque.Rows(i)("Qtd"), False, "FECHAMENTO DE CAIXA", NumeroFechamentoCaixa, id_setor_estoque, setor_estoque, "", "", CodigoUsuarioAbertura, NomeUsuarioAbertura, False)
                            num_pedido = num_pedido + 1
                        Next
                    End If


                    dtBaixaEstoque = Nothing

                    dtBaixaEstoque = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,sum(qtd)as qtd,id_estoque,descricao_estoque from gw_pedidodelivery_local where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and excluido=0 and idloja='" & Idloja & "' group by codigo_produto,id_estoque", 1, 30, True)

                    If dtBaixaEstoque.Rows.Count > 0 Then
                        num_pedido = 1
                        For i As Integer = 0 To dtBaixaEstoque.Rows.Count - 1

                            Me.Text = "Baixando estoque Aguarde..." & num_pedido & " de " & dtBaixaEstoque.Rows.Count

                            ' Same location rule again, applied to the delivery items.
                            If dtBaixaEstoque.Rows(i)("descricao_estoque") = "" Then
                                id_setor_estoque = "0"
                                setor_estoque = "ESTOQUE CENTRAL"
                            Else
                                id_setor_estoque = dtBaixaEstoque.Rows(i)("id_estoque")
                                setor_estoque = dtBaixaEstoque.Rows(i)("descricao_estoque")
                            End If

                            AlteracaoHistoricoProduto(Idloja, Idloja, DataBaseMovimentoCaixa, NumeroCaixa, dtBaixaEstoque.Rows(i)("codigo_produto"), dtBaixaEstoque.Rows(i)("Qtd"), False, "FECHAMENTO DE CAIXA", NumeroFechamentoCaixa, id_setor_estoque, setor_estoque, "", "", CodigoUsuarioAbertura, NomeUsuarioAbertura, False)
                            num_pedido = num_pedido + 1
                        Next

                    End If

                    '' Extonar estoque perdas 
                    prgbarra.Description = "Verificando Perdas..."
                    My.Application.DoEvents()

                    Dim dtperdas As New DataTable
                    ' Losses registered at the register (setor_operacao CAIXA) for this closing;
                    ' they carry their location in setor_estoque and idsetor_estoque and their
                    ' quantity in qtdinformada_fator_venda rather than a summed qtd.
                    dtperdas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_estoque_perdas where numero_caixa='" & NumeroCaixa & "' and setor_operacao='CAIXA' and numero_operacao='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                    If dtperdas.Rows.Count > 0 Then
                        num_pedido = 1
                        For i As Integer = 0 To dtperdas.Rows.Count - 1

                            Me.Text = "Baixando perdas de estoque Aguarde..." & num_pedido & " de " & dtperdas.Rows.Count

                            If dtperdas.Rows(i)("setor_estoque") = "" Then
                                id_setor_estoque = "0"
                                setor_estoque = "ESTOQUE CENTRAL"
                            Else
                                id_setor_estoque = dtperdas.Rows(i)("idsetor_estoque")
                                setor_estoque = dtperdas.Rows(i)("setor_estoque")
                            End If

                            'este pode informar unidade de compra
                            AlteracaoHistoricoProduto(Idloja, Idloja, DataBaseMovimentoCaixa, NumeroCaixa, dtperdas.Rows(i)("codigo_produto"), dtperdas.Rows(i)("qtdinformada_fator_venda"), False, "FECHAMENTO DE CAIXA", NumeroFechamentoCaixa, id_setor_estoque, setor_estoque, "", "", CodigoUsuarioAbertura, NomeUsuarioAbertura, False)
                            num_pedido = num_pedido + 1
                        Next


                    End If

                End If
                Me.Text = "Inserindo dados movimento..."

                prgbarra.Description = "Inserindo Movimento..."
                My.Application.DoEvents()

                ' Copies every receipt of this session, excluded ones included, column for column
                ' into gw_recebimento_mov; it must precede the delete of gw_recebimento_caixa
                ' below, and the period is stamped on the copies afterwards.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_recebimento_mov (cupom,numero_caixa,idloja,codigo_operador,nome_operador,data_base,datahora,numero_pedido,cpf,dinheiro,cheque,cartao,ticket,cortesia,pendura,total_recebimento,troco,total_produto,servico,desconto,liquido,numero_abertura,excluido,datahora_excluido,cod_gerente,nome_gerente,motivo,fechado,modulo,status_ecf,coo_ecf,impresso_ecf,previsao_entrega,tempo_entrega,hora_inicial,hora_final,dif_hora,cod_entregador,nome_entregador,hora_saida,hora_chegada,mesa,comissao_paga,datahora_comissao,cod_operador_comissao,nome_operador_comissao,caixa_comissao,codigo_atendente,nome_atendente,dinheiro_bruto,cheque_bruto,cartao_bruto,ticket_bruto,cortesia_bruto,pendura_bruto,total_recebimento_bruto,troco_bruto,total_produto_bruto,servico_bruto,desconto_bruto,liquido_bruto,ecf_sequencia,ecf_modelonfe,ecf_modelo,ecf_numeroserie,ecf_numeroccf,codigo_cliente,nome_cliente,sat_numero_serie,sat_numero_cupom,numero_controle_delivery,sat_numero_cupom_cancelado)select cupom,numero_caixa,idloja,codigo_operador,nome_operador,data_base,datahora,numero_pedido,cpf,dinheiro,cheque,cartao,ticket,cortesia,pendura,total_recebimento,troco,total_produto,servico,desconto,liquido,numero_abertura,excluido,datahora_excluido,cod_gerente,nome_gerente,motivo,fechado,modulo,status_ecf,coo_ecf,impresso_ecf,previsao_entrega,tempo_entrega,hora_inicial,hora_final,dif_hora,cod_entregador,nome_entregador,hora_saida,hora_chegada,mesa,comissao_paga,datahora_comissao,cod_operador_comissao,nome_operador_comissao,caixa_comissao,codigo_atendente,nome_atendente,dinheiro_bruto,cheque_bruto,cartao_bruto,ticket_bruto,cortesia_bruto,pendura_bruto,total_recebimento_bruto,troco_bruto,total_produto_bruto,servico_bruto,desconto_bruto,liquido_bruto,ecf_sequencia,ecf_modelonfe,ecf_modelo,ecf_numeroserie,ecf_numeroccf,codigo_cliente,nome_cliente,sat_numero_serie,sat_numero_cupom,numero_controle_delivery,sat_numero_cupom_cancelado from gw_recebimento_caixa where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Editando movimento..."

                prgbarra.Description = "Editando Movimento..."
                My.Application.DoEvents()

                prgbarra.Description = "Editando Faturamento..."
                My.Application.DoEvents()
                RealizaConecaoMysqlDinamicaDataTable("update gw_recebimento_mov set periodo='" & PeriodoCaixa & "' where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                prgbarra.Description = "Excluindo Temporário..."
                My.Application.DoEvents()

                Me.Text = "Excluindo temporários..."

                ' Only after the copy are this session's temporary receipts removed.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_recebimento_caixa where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Produtos delivery..."

                prgbarra.Description = "Inserindo Movimento..."
                My.Application.DoEvents()

                ' Delivery items with baixa=1 move to gw_produto_mov; the source id becomes
                ' id_base, qtd_pessoas becomes numero_pessoas and the operator is also written as
                ' the attendant.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produto_mov (id_base,idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,enviado,recepcao,datahora_recepcao,operador_recepcao,excluido,datahora_operacao,impressa,ddd,telefone,unitario,und_venda,cod_gerente,nome_gerente,datahora_excluido,motivo,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,codigo_atendente,nome_atendente,numero_pessoas,pedido_web,complemento,idmaster,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,obs_produto,combo,id_combo,numero_portal,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,setor_venda,delivery_tabela,delivery_tabela_numero) select id,idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,enviado,recepcao,datahora_recepcao,operador_recepcao,excluido,datahora_operacao,impressa,ddd,telefone,unitario,und_venda,cod_gerente,nome_gerente,datahora_excluido,motivo,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,codigo_operador,nome_operador,qtd_pessoas,pedido_web,complemento,idmaster,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,obs_produto,combo,id_combo,numero_portal,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,setor_venda,delivery_tabela,delivery_tabela_numero from gw_pedidodelivery_local where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)


                Me.Text = "Excluindo Excluídos..."

                prgbarra.Description = "Incluíndo Movimento..."
                My.Application.DoEvents()

                '' nao incluidos nas informacoes de fechamento caixa 
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set numero_caixa='" & NumeroCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',periodo='" & PeriodoCaixa & "' where numero_abertura='0' and excluido=1 and periodo='' and finalizado=1 and descricao_lancamento='TABLET' and idloja='" & Idloja & "'", 1, 30, True)

                ' Deleted delivery items are archived in gw_produtos_excluidos, keeping their
                ' reason and manager.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produtos_excluidos (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,dataexcluido,motivo,cod_gerente,nome_gerente,modulo) select idloja,numero_caixa,codigo_produto,descricao,unitario,qtd,total_produto,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora_pedido,data_base,periodo,datahora_excluido,motivo,cod_gerente,nome_gerente,modulo from gw_pedidodelivery_local where numero_caixa='" & NumeroCaixa & "' and excluido=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Produtos Balcão..."

                ' Counter items with baixa=1 move to gw_produto_mov, with datavenda as data_pedido
                ' and unidade as und_venda.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produto_mov (id_base,idloja,numero_pedido,codigo_produto,descricao,qtd,total_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,excluido,impressa,unitario,und_venda,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,codigo_atendente,nome_atendente,numero_pessoas,complemento,idmaster,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,combo,id_combo,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,codigo_cliente,setor_venda) select id,idloja,numero_pedido,codigo_produto,descricao_produto,qtd,total,datahora,datavenda,codigo_operador,nome_operador,numero_caixa,excluido,impressa,unitario,unidade,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,codigo_operador,nome_operador,qtd_pessoas,complemento,id_master,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,combo,id_combo,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,codigo_cliente,setor_venda from gw_balcao_temp where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Produtos Excluídos..."

                prgbarra.Description = "Produtos Excluídos..."
                My.Application.DoEvents()
                ' For counter deletions not in espera, the cupom is stored in mesa, the row time
                ' serves as deletion time and the operator is written as manager.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produtos_excluidos (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,dataexcluido,cod_gerente,nome_gerente,modulo) select idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,cupom,datahora,codigo_operador,nome_operador,modulo from gw_balcao_temp where numero_caixa='" & NumeroCaixa & "' and excluido=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and espera=0", 1, 30, True)

                Me.Text = "Produtos Mesa/Cartão..."
                My.Application.DoEvents()

                ' Table and card items with baixa=1 move to gw_produto_mov, including the club
                ' client fields and servico.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produto_mov (id_base,idloja,numero_pedido,codigo_produto,descricao,qtd,total_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,excluido,impressa,unitario,und_venda,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,mesa,numero_pessoas,codigo_atendente,nome_atendente,complemento,idmaster,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,combo,id_combo,idclienteclube,nomeclienteclube,matriculaclienteclube,servico,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,codigo_cliente,setor_venda) select id,idloja,numero_pedido,codigo_produto,descricao_produto,qtd,total,datahora,datavenda,codigo_operador,nome_operador,numero_caixa,excluido,impressa,unitario,unidade,data_base,baixa,cupom,local_impressao,numero_abertura,grupo,subgrupo,modulo,mesa,qtd_pessoas,codigo_atendente,nome_atendente,complemento,id_master,pizza,pizza_master,desconto,borda,pizza_pedaco,acrescimo,id_pizza_master,combo,id_combo,idclientecontrole_clube,nomeclientecontrole_clube,numeromatriculacontrole_clube,servico,id_estoque,descricao_estoque,plano1,plano2,plano3,plano4,icms,iss,ipi,iof,pis,cofins,cide,pis_imp,cofins_imp,total_imposto,per_icms,per_iss,per_ipi,per_iof,per_pis,per_cofins,per_cide,per_pis_imp,per_cofins_imp,per_total_imposto,per_imposto_importacao,imposto_importacao,codigo_cliente,setor_venda from gw_mov_mesas where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Editando Motivo..."

                prgbarra.Description = "Editando Motivo..."
                My.Application.DoEvents()

                ' NULL reasons become empty text for the whole store before deleted table items
                ' are copied with their motivo.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set motivo='' where idloja='" & Idloja & "' and motivo is null", 1, 30, True)


                Me.Text = "Produtos Excluídos Mesa/Cartão..."

                ' Deleted table items are archived with mesa, exclusion time, reason and manager.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produtos_excluidos (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,dataexcluido,motivo,cod_gerente,nome_gerente,modulo) select idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,mesa,datahora_exclusao,motivo,cod_gerente,nome_gerente,modulo from gw_mov_mesas where numero_caixa='" & NumeroCaixa & "' and excluido=1 and numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Ingressos Incluindo..."
                My.Application.DoEvents()

                ' Non-excluded ticket sales with baixa=1 move to gw_produto_mov; numero_fechamento
                ' fills numero_abertura, and data_base also fills data_pedido.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produto_mov (id_base,idloja,numero_pedido,codigo_produto,descricao,qtd,total_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,excluido,impressa,unitario,und_venda,data_base,baixa,cupom,numero_abertura,grupo,subgrupo,modulo,numero_pessoas,codigo_atendente,nome_atendente,desconto,acrescimo,servico,plano1,plano2,plano3,plano4,codigo_cliente,rps_serie,rps_numero,numero_ingresso,cpf_cliente,setor_venda)  select id,idloja,numero_pedido,codigo_produto,descricao_produto,qtd,total,datahora,data_base,codigo_operador,nome_operador,numero_caixa,excluido,impresso,valor_unitario,unidade,data_base,baixa,cupom,numero_fechamento,grupo,subgrupo,modulo,qtd_pessoas,codigo_operador,nome_operador,desconto,acrescimo,servico,plano1,plano2,plano3,plano4,codigo_cliente,rps_serie,rps_numero,numero_ingresso,cpf_cnpj,setor_venda from gw_bilheteiro_venda where numero_caixa='" & NumeroCaixa & "' and baixa=1 and numero_fechamento='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and excluido=0", 1, 30, True)

                ' Produtos excluidos
                Me.Text = "Ingressos Excluidos..."
                My.Application.DoEvents()

                ' Only ticket sales that are both excluded and finalizado are archived as
                ' deletions, with their RPS and ticket numbers.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_produtos_excluidos (idloja,numero_caixa,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,dataexcluido,motivo,cod_gerente,nome_gerente,modulo,rps_serie,rps_numero,numero_ingresso,cpf_cliente) select idloja,numero_caixa,codigo_produto,descricao_produto,valor_unitario,qtd,total,numero_pedido,numero_fechamento,codigo_operador,nome_operador,datahora,data_base,periodo,datahora_excluido,motivo,codigo_gerente,nome_gerente,modulo,rps_serie,rps_numero,numero_ingresso,cpf_cnpj from gw_bilheteiro_venda where numero_caixa='" & NumeroCaixa & "' and excluido=1 and numero_fechamento='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and finalizado=1", 1, 30, True)

                Me.Text = "Inicio das Edições..."

                prgbarra.Description = "Iniciando Edições..."
                My.Application.DoEvents()

                ' From here the session's detail, transfer, closing, pendura and credit rows are
                ' flagged closed or finalised for this register.
                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set fechado=1 where numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' and excluido=0", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_trans_mesas set finalizado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_fechadas_mesas set finalizado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_penduras set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_penduras_credito set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' Stamps the period on all of this opening's rows in gw_produto_mov, which is why
                ' it follows the four inserts above.
                RealizaConecaoMysqlDinamicaDataTable("update gw_produto_mov set periodo='" & PeriodoCaixa & "' where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' Delivery rows are removed only when already copied (baixa=1) or excluded; any
                ' other delivery row of the session stays.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_pedidodelivery_local where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and baixa=1 and idloja='" & Idloja & "'", 1, 30, True)
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_pedidodelivery_local where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and excluido=1 and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Excluíndo temporários..."

                ' Counter rows in espera are kept; every other counter row of this session is
                ' removed.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' and espera=0", 1, 30, True)

                ' Table rows go when copied or excluded, mirroring the delivery rule above.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and baixa=1 and idloja='" & Idloja & "'", 1, 30, True)
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_mov_mesas where numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and excluido=1 and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_estoque_perdas set finalizado=1 where numero_caixa='" & NumeroCaixa & "' and setor_operacao='CAIXA' and numero_operacao='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' All ticket rows of this closing are removed, whatever their baixa or excluido
                ' flags.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_venda where numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                prgbarra.Description = "Pré fechamento..."
                My.Application.DoEvents()

                Me.Text = "Pré fechamento..."

                Dim dtprefechamento As New DataTable
                Dim validadatahora As String = ""
                Dim dtcabecalhofechamento As New DataTable
                ' The opening time becomes data_abertura of each reconciliation row; without the
                ' opening record the method stops here.
                dtcabecalhofechamento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_abertura_caixa where id='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                If dtcabecalhofechamento.Rows.Count > 0 Then
                    validadatahora = FormataDataHoraMysql(dtcabecalhofechamento.Rows(0)("datahoraabertura"))
                Else
                    MsgBox("Não foi possível selecionar a abertura do caixa!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                dtprefechamento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_prefechamento where numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' One gw_preconciliacao row per launched payment type, carrying the counted valor
                ' next to the system total vendadinheiro, the initial and next floats, the
                ' sequence number and the manager. With nothing launched, a single row with id_pag
                ' 0 and valor 0 is written, without total_sistema.
                If dtprefechamento.Rows.Count > 0 Then
                    For i As Integer = 0 To dtprefechamento.Rows.Count - 1

                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_preconciliacao (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,data_abertura,data_fechamento,troco,id_pag,descricao_pag,tipo_pag,valor,data_base,troco_cx,troco_proximo,total_sistema,sequencia_cx,codigo_gerente,nome_gerente) values ('" & Idloja & "','" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & validadatahora & "','" & ObterDataHoraPadraoMysql() & "','" & FormataMoedaMysql(ValorTroco) & "','" & TextoSql(dtprefechamento.Rows(i)("id_pag")) & "','" & TextoSql(dtprefechamento.Rows(i)("descricao_pag")) & "','" & TextoSql(dtprefechamento.Rows(i)("tipo_pag")) & "','" & FormataMoedaMysql(dtprefechamento.Rows(i)("Valor")) & "','" & DataBaseMovimentoCaixa & "','" & FormataMoedaMysql(ValorTroco) & "','" & valortrocoproximo & "','" & vendadinheiro & "','" & NumeroSequencialCaixaFechamento & "','" & CodigoGerente & "','" & TextoSql(NomeGerente) & "')", 1, 30, True)
                    Next

                Else
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_preconciliacao (idloja,numero_caixa,numero_abertura,codigo_operador,nome_operador,data_abertura,data_fechamento,troco,id_pag,descricao_pag,tipo_pag,valor,data_base,troco_cx,troco_proximo,sequencia_cx,codigo_gerente,nome_gerente) values ('" & Idloja & "','" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & TextoSql(NomeUsuarioAbertura) & "','" & validadatahora & "','" & ObterDataHoraPadraoMysql() & "','" & FormataMoedaMysql(ValorTroco) & "','" & 0 & "','" & "" & "','" & "" & "','" & 0 & "','" & DataBaseMovimentoCaixa & "','" & FormataMoedaMysql(ValorTroco) & "','" & valortrocoproximo & "','" & NumeroSequencialCaixaFechamento & "','" & CodigoGerente & "','" & TextoSql(NomeGerente) & "')", 1, 30, True)
                End If

                'DATA BASE MOVIMNETO
                RealizaConecaoMysqlDinamicaDataTable("update gw_preconciliacao set periodo='" & PeriodoCaixa & "' where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' Launched amounts are deleted only after being copied into gw_preconciliacao.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_prefechamento where numero_fechamento='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' The remaining session tables (reopened tables, transfers, payments, closings,
                ' discounts, extra float) are flagged closed by opening number and store, without
                ' the register filter used earlier.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mesa_reaberta set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_trans_mesas set finalizado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_pagamento_caixa set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_fechadas_mesas set finalizado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                RealizaConecaoMysqlDinamicaDataTable("update gw_troco_extra set fechado=1 where numero_abertura='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Me.Text = "Gerando Xml..."

                ' When EnviaFechamentoCaixaCentral is "1", an export request is queued whose file
                ' name joins store, register and closing numbers, e.g. 3, 2 and 150 give
                ' 32150.xml, and a local request is written for PEDIDOS WEB.
                If EnviaFechamentoCaixaCentral = "1" Then
                    'GERA XML FATURAMENTO
                    RealizaConecaoMysqlDinamicaDataTable("insert gw_exportacao_fechamento (numero_caixa,numero_fechamento,idloja,nome_xml) values ('" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & Idloja & "','" & Idloja & NumeroCaixa & NumeroFechamentoCaixa & ".xml')", 1, 30, True)

                    'SOLICITA FECHAMENTO SERVICO
                    GravaSolicitacaoIniLocal("PEDIDOS WEB")
                End If
                prgbarra.Description = "Imprimindo Fita de Fechamento..."
                My.Application.DoEvents()


                Me.Text = "Imprimindo Fita Fechamento..."
                ' Marks the opening closed with the final time and the manager resolved at the
                ' start of the method.
                RealizaConecaoMysqlDinamicaDataTable("update gw_abertura_caixa set fechado='1',datahorafechamento='" & ObterDataHoraPadraoMysql() & "',codigo_gerente='" & CodigoGerente & "',nome_gerente='" & TextoSql(NomeGerente) & "' where id='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                ' The closing tape is printed only when NaoImprimirFechamentoCaixa equals "0".
                If NaoImprimirFechamentoCaixa = "0" Then
                    VendasImprimirFitaFechamento(NumeroFechamentoCaixa)
                End If

                ' After this last progress update the End statement terminates the whole
                ' application, not just this form.
                prgbarra.Description = "Finalizado Sistema..."
                My.Application.DoEvents()

                End

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the calculator modally; when no field has set FormCalculadora, it defaults to the
    ''' value-field label first.
    ''' </summary>
    Private Sub Calculadora()
        Try

            If FormCalculadora = "" Then
                FormCalculadora = "FECHAMENTO DE CAIXA"
            End If

            Using frm As New frm_calculadora
                frm.ShowDialog()
            End Using

            ' Cleared after the dialog closes, so a later call made without a focus event falls
            ' back to FECHAMENTO DE CAIXA.
            FormCalculadora = ""

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The second bar button opens the calculator, the same as the numeric keypad plus key.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Calculadora()
    End Sub

    ''' <summary>
    ''' The third bar button leaves through VoltaTela, the same as Escape.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub
End Class
