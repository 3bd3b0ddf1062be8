' Keeps shows and their ticket days in the single table gw_bilheteiro_ingresso, where each live
' row (excluido=0) is one show number, ticket number and charge model for the current Idloja.
' Three grids drill down in order: the show list, one row per numero_show; the days of the focused
' show, one row per data_show; and the charge rows of the chosen ticket number. lblNumeroShow and
' lblNumeroIngresso carry the keys of what is being edited, and a non-numeric label means a new
' show or day. GravaDadosIngresso validates the form, rewrites the show header on every live row,
' retires any matching charge row, inserts a fresh row and then reloads the grids top to bottom.
' Deletions never remove rows; they set excluido=1 and stamp the operator and time.
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Public Class frm_bilheteiro_show

    Private mdiController As XRDesignMdiController

    ''' <summary>
    ''' Form-wide shortcuts: Escape closes, F3 starts a blank form and reloads the show list, F5
    ''' saves the current day and charge, F8 deletes the whole show.
    ''' </summary>
    Private Sub frm_bilheteiro_show_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ignores every shortcut while the form is disabled, so no save or delete can start in
        ' that state.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If
        If e.KeyCode = Keys.F3 Then
            NovoForm()
            ' NovoForm unbinds the show grid too, so the list has to be rebuilt right after it or
            ' the grid would stay empty.
            CarregaListagemShow()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaDadosIngresso()
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluiShow()
        End If
    End Sub

    Private Sub VoltarTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the columns of all three grids, then loads data in dependency order: the show list
    ''' first, because the day list reads the focused show row, then the two combo boxes.
    ''' </summary>
    Private Sub frm_bilheteiro_show_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        NovoForm()
        ' The column names given here are the same strings CarregaCobrancaLista uses for its
        ' DataTable columns; rename both together.
        CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Modelo Cobrança", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Modelo Ingresso", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        ' These column names match the DataTable built in CarregaListagemShow and must stay in
        ' step with it.
        CriaColunaGridGeral(grdViewShow, grdControlShow, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Nº Show", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Show", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Vencimento Show", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Modelo Ingresso", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Limit Vip", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Limit Venda", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        ' Only the show grid gets the auto filter row and filter editor; the day and charge grids
        ' are left without them.
        grdViewShow.OptionsView.ShowAutoFilterRow = True
        grdViewShow.OptionsFilter.AllowFilterEditor = True
        grdViewShow.BestFitColumns()
        ' Runs before CarregaDiaIngressoLista so a show row is focused when the days are read;
        ' with no shows the day loader just exits.
        CarregaListagemShow()

        ' These names match the DataTable built in CarregaDiaIngressoLista.
        CriaColunaGridGeral(grdViewDiaShow, grdControlDiaShow, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewDiaShow, grdControlDiaShow, False, "Nº Ingresso", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewDiaShow, grdControlDiaShow, False, "Data Ingresso", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewDiaShow, grdControlDiaShow, False, "Vencimento Ingresso", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        grdViewDiaShow.BestFitColumns()
        CarregaDiaIngressoLista()
        ' Fills the charge and model combos last; neither depends on the grids.
        CarregaCobrancaCadastradas()
        CarregaModelosCAdastrados()
    End Sub

    ''' <summary>
    ''' Loads the days of the show focused in the show grid and fills the show header fields from
    ''' them. With LimparCampos True, which is the default for grid clicks and arrow keys, every
    ''' field and the charge and day grids are wiped first; GravaDadosIngresso passes False so the
    ''' day fields just entered stay on screen.
    ''' </summary>
    Private Sub CarregaDiaIngressoLista(Optional LimparCampos As Boolean = True)
        Try
            ' With an empty show grid nothing is cleared, not even when LimparCampos is True.
            If grdViewShow.RowCount <= 0 Then
                Exit Sub
            End If
            If LimparCampos = True Then
                lblNumeroShow.Text = ""
                txtDescricaoShow.Text = ""
                dtpVencimentoShow.Text = ""
                txtHoraVencimentoShow.Text = ""
                cmbModelosIngresso.Text = ""
                dtpDataShow.Text = ""
                txtHoraAbertura.Text = ""
                dtpInicioVenda.Text = ""
                dtpFinalVenda.Text = ""
                txtHoraFinalVenda.Text = ""
                txtLimiteVip.Text = ""
                txtLimiteVenda.Text = ""
                lblNumeroIngresso.Text = ""

                grdControlCobranca.DataSource = Nothing
                grdControlDiaShow.DataSource = Nothing
            End If
            ' GetFocusedDataRow gives Nothing when no data row is focused, and the Else branch
            ' below then unbinds the day grid.
            Dim NumeroMostra As DataRow = grdViewShow.GetFocusedDataRow

            If IsNothing(NumeroMostra) = False Then
                Dim dtLista As New DataTable
                Dim dtGRid As New DataTable
                ' Focando is declared here but not read again.
                Dim Focando As String = ""
                dtGRid.Columns.Add("Id", GetType(Double))
                dtGRid.Columns.Add("Nº Ingresso", GetType(Double))
                dtGRid.Columns.Add("Data Ingresso", GetType(String))
                dtGRid.Columns.Add("Vencimento Ingresso", GetType(String))
                ' The grid keeps "Nº Show" as a Double, and its text is what is compared, e.g. 12
                ' becomes '12'. Grouping by data_show yields one line per day even when that day
                ' has several charge rows.
                dtLista = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & NumeroMostra("Nº Show").ToString & "' group by data_show order by data_show asc")
                If dtLista.Rows.Count > 0 Then
                    ' The header comes from the first day's row; all rows of a show share these
                    ' values because each save rewrites them for the whole show.
                    lblNumeroShow.Text = dtLista.Rows(0)("numero_show")
                    txtDescricaoShow.Text = dtLista.Rows(0)("descricao_show")
                    dtpVencimentoShow.DateTime = dtLista.Rows(0)("data_vencimento_show")
                    ' Keeps the first five characters of the stored time, e.g. "14:30:00" becomes
                    ' "14:30", the form that the save later extends with ":00".
                    txtHoraVencimentoShow.Text = Mid(dtLista.Rows(0)("hora_vencimento_show").ToString, 1, 5)
                    cmbModelosIngresso.Text = dtLista.Rows(0)("modelo_ingresso")
                    For x = 0 To dtLista.Rows.Count - 1 Step 1
                        ' The "Vencimento Ingresso" column shows data_final_venda, the end of
                        ' sales for that day, not the show's due date.
                        dtGRid.Rows.Add(dtLista.Rows(x)("id"), dtLista.Rows(x)("numero_ingresso"), CStr(dtLista.Rows(x)("data_show")), CStr(dtLista.Rows(x)("data_final_venda")))
                    Next
                End If
                ' Bound even when the query found nothing, so a show without live days shows an
                ' empty grid rather than stale data.
                grdControlDiaShow.DataSource = dtGRid
                grdViewDiaShow.BestFitColumns()
            Else
                grdControlDiaShow.DataSource = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the show list, one row per numero_show, newest number first. When NumeroFoco holds
    ''' a number, the matching show becomes the focused row so the day list that follows reads it.
    ''' </summary>
    Private Sub CarregaListagemShow(Optional ByVal NumeroFoco As String = "")
        Try
            Dim dtLista As New DataTable
            Dim dtGrid As New DataTable
            dtGrid.Columns.Add("Id", GetType(Double))
            dtGrid.Columns.Add("Nº Show", GetType(Double))
            dtGrid.Columns.Add("Show", GetType(String))
            dtGrid.Columns.Add("Vencimento Show", GetType(String))
            dtGrid.Columns.Add("Modelo Ingresso", GetType(String))
            dtGrid.Columns.Add("Limit Vip", GetType(String))
            dtGrid.Columns.Add("Limit Venda", GetType(String))
            dtLista = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' group by numero_show order by numero_show desc")
            If dtLista.Rows.Count > 0 Then
                For x = 0 To dtLista.Rows.Count - 1 Step 1
                    dtGrid.Rows.Add(dtLista.Rows(x)("id"), dtLista.Rows(x)("numero_show"), dtLista.Rows(x)("descricao_show"), CStr(dtLista.Rows(x)("data_vencimento_show")), dtLista.Rows(x)("modelo_ingresso"), dtLista.Rows(x)("limit_vip"), dtLista.Rows(x)("limit_venda"))
                Next
            End If
            grdControlShow.DataSource = dtGrid
            grdViewShow.BestFitColumns()
            ' The default "" fails IsNumeric, so plain reloads skip the refocus loop.
            If IsNumeric(NumeroFoco) And grdViewShow.RowCount > 0 Then
                ' Focus moves down the rows until the match; for rows 15, 14 and 12 and NumeroFoco
                ' "12" the loop stops at index 2. With no match, focus is left on the last row.
                For x = 0 To grdViewShow.RowCount - 1 Step 1
                    grdViewShow.SelectRow(x)
                    grdViewShow.FocusedRowHandle = x
                    ' Compares the text of the Double cell with the label text, so 12 matches
                    ' "12".
                    If grdViewShow.GetRowCellValue(x, "Nº Show").ToString = NumeroFoco Then
                        Exit Sub
                    End If
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Refills the model combo with the live titles from gw_bilheteiro_modelos in alphabetical
    ''' order.
    ''' </summary>
    Private Sub CarregaModelosCAdastrados()
        Try
            Dim dtModelos As New DataTable
            ' Cleared first so repeated calls after the model dialogs do not pile up duplicate
            ' entries.
            cmbModelosIngresso.Items.Clear()
            dtModelos = RealizaConecaoMysqlDataTable("select titulo from gw_bilheteiro_modelos where excluido=0 and idloja='" & Idloja & "' order by titulo asc")
            If dtModelos.Rows.Count > 0 Then
                For x = 0 To dtModelos.Rows.Count - 1 Step 1
                    cmbModelosIngresso.Items.Add(dtModelos.Rows(x)("titulo"))
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to a new show: both key labels become empty, so the next save generates
    ''' fresh show and ticket numbers. All three grids are unbound and any error is ignored.
    ''' </summary>
    Private Sub NovoForm()
        Try
            lblNumeroShow.Text = ""
            txtDescricaoShow.Text = ""
            dtpVencimentoShow.Text = ""
            txtHoraVencimentoShow.Text = ""
            cmbModelosIngresso.Text = ""
            dtpDataShow.Text = ""
            txtHoraAbertura.Text = ""
            dtpInicioVenda.Text = ""
            dtpFinalVenda.Text = ""
            txtHoraFinalVenda.Text = ""
            txtLimiteVip.Text = ""
            txtLimiteVenda.Text = ""
            lblNumeroIngresso.Text = ""
            grdControlCobranca.DataSource = Nothing
            grdControlDiaShow.DataSource = Nothing
            grdControlShow.DataSource = Nothing
            ' Focus goes to the description, the first field the save checks.
            txtDescricaoShow.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the charge dialog and then reloads the charge combo so titles added there can be
    ''' chosen at once.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        NovaCobranca()
        CarregaCobrancaCadastradas()
    End Sub

    ''' <summary>
    ''' Refills the charge combo from gw_bilheteiro_cobranca; grouping by titulo lists each live
    ''' title once, in alphabetical order.
    ''' </summary>
    Private Sub CarregaCobrancaCadastradas()
        Try
            Dim dtLista As New DataTable
            cmbCobranca.Items.Clear()
            dtLista = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_cobranca where excluido=0 and idloja='" & Idloja & "' group by titulo order by titulo asc")
            If dtLista.Rows.Count > 0 Then
                For x = 0 To dtLista.Rows.Count - 1 Step 1
                    cmbCobranca.Items.Add(dtLista.Rows(x)("titulo"))
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the charge dialog modally; the caller reloads the combo after it returns.
    ''' </summary>
    Private Sub NovaCobranca()
        Try
            frm_bilheteiro_cobranca.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the model dialog through its default instance, closes it after it returns and reloads
    ''' the model combo so new or changed titles appear.
    ''' </summary>
    Private Sub ModeloIngresso()
        Try
            frm_bilheteiro_modelos.ShowDialog()
            frm_bilheteiro_modelos.Close()
            CarregaModelosCAdastrados()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Registers a SaveCommandHandler on the report design panel that raised the event, so that
    ''' panel's save and closing commands are routed to it.
    ''' </summary>
    Private Sub mdiController_DesignPanelLoaded(ByVal sender As Object, _
           ByVal e As DesignerLoadedEventArgs)
        Dim panel As XRDesignPanel = CType(sender, XRDesignPanel)
        panel.AddCommandHandler(New SaveCommandHandler(panel))
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        VoltarTela()
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        GravaDadosIngresso()
    End Sub

    ''' <summary>
    ''' Saves one charge row of one show day. The checks run in a fixed order and the first failure
    ''' shows a message and stops. After that, numbers are generated as needed, the header is pushed
    ''' to the whole show, a row with the same show, ticket and charge is retired, a new row is
    ''' inserted and the three views are reloaded.
    ''' </summary>
    Private Sub GravaDadosIngresso()
        Try
            ' The description is uppercased and passed through RemoveAcentos before the empty
            ' test, so the empty test and the stored text both use the normalised value.
            txtDescricaoShow.Text = UCase(RemoveAcentos(txtDescricaoShow.Text))
            If txtDescricaoShow.Text = "" Then
                MsgBox("Necessário informar a descrição do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsDate(dtpVencimentoShow.Text) = False Then
                MsgBox("Necessário informar o vencimento do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpVencimentoShow.Focus()
                Exit Sub
            End If
            ' Strips any slashes from the due time before IsDate checks it as a time, e.g. "14:30"
            ' stays "14:30".
            txtHoraVencimentoShow.Text = Replace(txtHoraVencimentoShow.Text, "/", "")
            If IsDate(txtHoraVencimentoShow.Text) = False Then
                MsgBox("Necessário informar a hora do vencimento do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtHoraVencimentoShow.Focus()
                Exit Sub
            End If
            If cmbModelosIngresso.Text = "" Then
                MsgBox("Necessário informar o modelo do Ingresso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsDate(dtpDataShow.Text) = False Then
                MsgBox("Necessário informar a data do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsDate(dtpInicioVenda.Text) = False Then
                MsgBox("Necessário informa a data do inicio da Venda,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' Times pass only if IsDate accepts them, so "14:30" passes and "25:00" fails.
            If IsDate(txtHoraAbertura.Text) = False Then
                MsgBox("Necessário informar a hora de abertura,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsDate(dtpFinalVenda.Text) = False Then
                MsgBox("Necessário informar a data do final da venda,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsDate(txtHoraFinalVenda.Text) = False Then
                MsgBox("Necessário informar a hora do final da venda,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If cmbCobranca.Text = "" Then
                MsgBox("Necessário informar a forma de Cobrança,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The due date may be today but not earlier.
            If CDate(dtpVencimentoShow.Text) < Date.Now.Date Then
                MsgBox("Data de vencimento inferior a data atual,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpVencimentoShow.Focus()
                Exit Sub
            End If
            ' The show day may not fall after the show's due date; e.g. due on the 10th with a
            ' show on the 11th is refused, while the same day is accepted.
            If CDate(dtpVencimentoShow.Text) < CDate(dtpDataShow.Text) Then
                MsgBox("Data do Ingresso superior a data de Vencimento do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpDataShow.Focus()
                Exit Sub
            End If
            ' A non-numeric label means a new show, so a number is generated; if the generator
            ' returns anything non-numeric the save stops before touching the database.
            If IsNumeric(lblNumeroShow.Text) = False Then
                lblNumeroShow.Text = BilheteiroGerarNumero()
                If IsNumeric(lblNumeroShow.Text) = False Then
                    MsgBox("Erro na Geração do numero do Show,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            ' The duplicate-day check runs only for a new day, when no ticket number is loaded.
            ' Editing a day picked from the grid skips it, so the same date can be saved again
            ' with another charge.
            If IsNumeric(lblNumeroIngresso.Text) = False Then
                Dim dtValida As New DataTable
                dtValida = RealizaConecaoMysqlDataTable("select id from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & lblNumeroShow.Text & "' and data_show='" & FormataDataMysql(dtpDataShow.Text) & "'")
                If dtValida.Rows.Count > 0 Then
                    MsgBox("A data do Ingresso já está lançada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            If IsNumeric(lblNumeroIngresso.Text) = False Then
                ' Ticket numbers come from the same generator as show numbers.
                lblNumeroIngresso.Text = BilheteiroGerarNumero()
                If IsNumeric(lblNumeroIngresso.Text) = False Then
                    MsgBox("Erro na Geração do numero do Ingresso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            ' Empty or non-numeric limits are stored as "0".
            If IsNumeric(txtLimiteVip.Text) = False Then
                txtLimiteVip.Text = "0"
            End If
            If IsNumeric(txtLimiteVenda.Text) = False Then
                txtLimiteVenda.Text = "0"
            End If

            ' Rewrites description, due date, due time and model on every live row of the show, so
            ' all its days keep one header. The time gets ":00" appended, e.g. "14:30" becomes
            ' "14:30:00".
            RealizaConecaoMysqlDataTable("update gw_bilheteiro_ingresso set descricao_show='" & MySqlHelper.EscapeString(txtDescricaoShow.Text) & "',data_vencimento_show='" & FormataDataMysql(dtpVencimentoShow.Text) & "',hora_vencimento_show='" & MySqlHelper.EscapeString(txtHoraVencimentoShow.Text) & ":00" & "',modelo_ingresso='" & MySqlHelper.EscapeString(cmbModelosIngresso.Text) & "' where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(lblNumeroShow.Text) & "'")
            ' Retires the live row with the same show, ticket and charge model, recording who did
            ' it and when. With the insert below, saving the same charge again replaces its row,
            ' while a different charge adds a second row to that day.
            RealizaConecaoMysqlDataTable("update gw_bilheteiro_ingresso set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(lblNumeroShow.Text) & "' and numero_ingresso='" & MySqlHelper.EscapeString(lblNumeroIngresso.Text) & "' and modelo_cobranca='" & MySqlHelper.EscapeString(cmbCobranca.Text) & "'")
            ' Inserts the new row with every field plus the cash register number, operator and
            ' timestamp. hora_final_ingresso takes the end-of-sale time.
            RealizaConecaoMysqlDataTable("insert into gw_bilheteiro_ingresso (numero_caixa,idloja,codigo_operador,nome_operador,datahora,numero_show,descricao_show,data_vencimento_show,modelo_ingresso,numero_ingresso,data_show,hora_abertura,data_inicio_venda,data_final_venda,limit_vip,limit_venda,modelo_cobranca,hora_vencimento_show,hora_final_ingresso) values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(lblNumeroShow.Text) & "','" & MySqlHelper.EscapeString(txtDescricaoShow.Text) & "','" & FormataDataMysql(dtpVencimentoShow.Text) & "','" & MySqlHelper.EscapeString(cmbModelosIngresso.Text) & "','" & MySqlHelper.EscapeString(lblNumeroIngresso.Text) & "','" & FormataDataMysql(dtpDataShow.Text) & "','" & MySqlHelper.EscapeString(txtHoraAbertura.Text) & ":00" & "','" & FormataDataMysql(dtpInicioVenda.Text) & "','" & FormataDataMysql(dtpFinalVenda.Text) & "','" & MySqlHelper.EscapeString(txtLimiteVip.Text) & "','" & MySqlHelper.EscapeString(txtLimiteVenda.Text) & "','" & MySqlHelper.EscapeString(cmbCobranca.Text) & "','" & MySqlHelper.EscapeString(txtHoraVencimentoShow.Text) & ":00" & "','" & MySqlHelper.EscapeString(txtHoraFinalVenda.Text) & ":00" & "')")
            ' Reload order matters: the show list refocuses this show, the day list reads it
            ' without clearing the fields, and the charge grid uses both labels set above.
            CarregaListagemShow(lblNumeroShow.Text)
            CarregaDiaIngressoLista(False)
            CarregaCobrancaLista()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the live charge rows of the show and ticket in the labels and refills the day fields
    ''' from them. Unless both labels are numeric nothing happens, and the charge grid keeps what it
    ''' had.
    ''' </summary>
    Private Sub CarregaCobrancaLista()
        Try
            If IsNumeric(lblNumeroShow.Text) And IsNumeric(lblNumeroIngresso.Text) Then
                Dim dtlista As New DataTable
                Dim dtGrid As New DataTable
                dtGrid.Columns.Add("id", GetType(Double))
                dtGrid.Columns.Add("Modelo Cobrança", GetType(String))
                dtGrid.Columns.Add("Modelo Ingresso", GetType(String))
                dtGrid.Columns.Add("Operador", GetType(String))
                dtGrid.Columns.Add("Data", GetType(String))
                dtlista = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & lblNumeroShow.Text & "' and numero_ingresso='" & lblNumeroIngresso.Text & "' order by modelo_cobranca asc")
                If dtlista.Rows.Count > 0 Then
                    ' Day fields are taken from the first row in modelo_cobranca order; each row
                    ' of the day carries its own copy from when it was saved.
                    dtpDataShow.DateTime = dtlista.Rows(0)("data_show")
                    txtHoraAbertura.Text = Mid(dtlista.Rows(0)("hora_abertura").ToString, 1, 5)
                    dtpInicioVenda.DateTime = dtlista.Rows(0)("data_inicio_venda")
                    dtpFinalVenda.DateTime = dtlista.Rows(0)("data_final_venda")
                    ' Times are cut to HH:MM as in the day list.
                    txtHoraFinalVenda.Text = Mid(dtlista.Rows(0)("hora_final_ingresso").ToString, 1, 5)
                    txtLimiteVip.Text = dtlista.Rows(0)("limit_vip")
                    txtLimiteVenda.Text = dtlista.Rows(0)("limit_venda")
                    For x = 0 To dtlista.Rows.Count - 1 Step 1
                        ' The "Data" column shows datahora, the moment that row was written.
                        dtGrid.Rows.Add(dtlista.Rows(x)("id"), dtlista.Rows(x)("modelo_cobranca"), dtlista.Rows(x)("modelo_ingresso"), dtlista.Rows(x)("nome_operador"), dtlista.Rows(x)("datahora"))
                    Next
                End If
                ' Bound even when empty, so a ticket with no live charge rows shows an empty grid.
                grdControlCobranca.DataSource = dtGrid
                grdViewCobranca.BestFitColumns()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the day fields and the ticket label, keeping the show header and show number, so
    ''' the next save adds a new day to the same show. Errors are ignored.
    ''' </summary>
    Private Sub LimpaCamposIngresso()
        Try
            lblNumeroIngresso.Text = ""
            dtpDataShow.Text = ""
            txtHoraAbertura.Text = ""
            dtpInicioVenda.Text = ""
            dtpFinalVenda.Text = ""
            txtHoraFinalVenda.Text = ""
            txtLimiteVenda.Text = ""
            txtLimiteVip.Text = ""
            dtpDataShow.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        LimpaCamposIngresso()
    End Sub

    ''' <summary>
    ''' A click may change the focused show, so its days are reloaded and the fields cleared.
    ''' </summary>
    Private Sub grdControlShow_Click(sender As Object, e As System.EventArgs) Handles grdControlShow.Click
        CarregaDiaIngressoLista()
    End Sub

    Private Sub grdControlShow_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlShow.KeyDown

    End Sub

    ''' <summary>
    ''' Arrow keys move the focused row without a click, so the day list is reloaded on key release
    ''' as well.
    ''' </summary>
    Private Sub grdControlShow_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlShow.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDiaIngressoLista()
        End If
    End Sub

    Private Sub grdControlDiaShow_Click(sender As Object, e As System.EventArgs) Handles grdControlDiaShow.Click
        CarregaDadosIngressoForm()
    End Sub

    ''' <summary>
    ''' Takes the ticket number from the focused day row and loads that day's charges and fields
    ''' through CarregaCobrancaLista.
    ''' </summary>
    Private Sub CarregaDadosIngressoForm()
        Try
            If grdViewDiaShow.RowCount <= 0 Then
                Exit Sub
            End If
            Dim dadoslance As DataRow = grdViewDiaShow.GetFocusedDataRow
            If IsNothing(dadoslance) = False Then
                lblNumeroIngresso.Text = dadoslance("Nº Ingresso").ToString
                CarregaCobrancaLista()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Delete on the day grid removes the focused day after confirmation.
    ''' </summary>
    Private Sub grdControlDiaShow_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlDiaShow.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiDiaShow()
        End If
    End Sub

    ''' <summary>
    ''' Retires every live row of the current show on the chosen date, i.e. all charge models of
    ''' that day. The prompt defaults to No.
    ''' </summary>
    Private Sub ExcluiDiaShow()
        Try
            If grdViewDiaShow.RowCount > 0 Then
                Dim numerodesativa As DataRow = grdViewDiaShow.GetFocusedDataRow
                If IsNothing(numerodesativa) = False Then
                    If MsgBox("Você confirma a exclusão deste dia " & numerodesativa("Data Ingresso").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        ' The grid date text is converted by FormataDataMysql to match data_show;
                        ' the show number comes from the label, not from the grid row.
                        RealizaConecaoMysqlDataTable("update gw_bilheteiro_ingresso set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where numero_show='" & MySqlHelper.EscapeString(lblNumeroShow.Text) & "' and data_show='" & FormataDataMysql(numerodesativa("Data Ingresso").ToString) & "' and idloja='" & Idloja & "' and excluido=0")
                        ' Reloads with clearing, which empties the day fields and the ticket label
                        ' before the charge reload runs.
                        CarregaDiaIngressoLista()
                        CarregaCobrancaLista()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' As with the show grid, arrow keys reload the chosen day so the form follows the keyboard
    ''' focus.
    ''' </summary>
    Private Sub grdControlDiaShow_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlDiaShow.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosIngressoForm()
        End If
    End Sub

    Private Sub txtLimiteVip_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtLimiteVip.EditValueChanged

    End Sub

    ''' <summary>
    ''' SomenteNumeros gets the key event and its result replaces the typed character.
    ''' </summary>
    Private Sub txtLimiteVip_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLimiteVip.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtLimiteVenda_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtLimiteVenda.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same key filter as the VIP limit.
    ''' </summary>
    Private Sub txtLimiteVenda_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLimiteVenda.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlCobranca_Click(sender As System.Object, e As System.EventArgs) Handles grdControlCobranca.Click

    End Sub

    ''' <summary>
    ''' Retires a single charge row picked in the charge grid, matched by its id alone, then reloads
    ''' the charge list.
    ''' </summary>
    Private Sub ExcluirTipoCobranca()
        Try
            If grdViewCobranca.RowCount > 0 Then
                Dim numerodesativa As DataRow = grdViewCobranca.GetFocusedDataRow
                If IsNothing(numerodesativa) = False Then
                    ' The prompt defaults to No.
                    If MsgBox("Você deseja realmente excluir esta cobrança " & numerodesativa("Modelo Cobrança").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        RealizaConecaoMysqlDataTable("update gw_bilheteiro_ingresso set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & MySqlHelper.EscapeString(numerodesativa("id").ToString) & "'")
                        CarregaCobrancaLista()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Delete on the charge grid removes the focused charge row after confirmation.
    ''' </summary>
    Private Sub grdControlCobranca_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlCobranca.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirTipoCobranca()
        End If
    End Sub

    ''' <summary>
    ''' Toolbar version of F8.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ExcluiShow()
    End Sub

    ''' <summary>
    ''' Deletes the loaded show: needs a numeric show number above zero, asks for confirmation
    ''' (default No), retires every live row of that show and then resets the form and reloads the
    ''' list.
    ''' </summary>
    Private Sub ExcluiShow()
        Try
            If IsNumeric(lblNumeroShow.Text) Then
                If CDbl(lblNumeroShow.Text) > 0 Then
                    If MsgBox("Você confirma a exclusão deste Show?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        RealizaConecaoMysqlDataTable("update gw_bilheteiro_ingresso set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(lblNumeroShow.Text) & "'")
                        NovoForm()
                        CarregaListagemShow()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar version of F3: blank form, then the show list rebuilt because NovoForm unbound it.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        NovoForm()
        CarregaListagemShow()
    End Sub

    ''' <summary>
    ''' Toolbar version of F5.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GravaDadosIngresso()
    End Sub

    ''' <summary>
    ''' The button stays disabled while the model dialog is open and is turned back on after
    ''' ModeloIngresso returns.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton5.Click
        SimpleButton5.Enabled = False
        ModeloIngresso()
        SimpleButton5.Enabled = True
    End Sub

    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        EditarModelo()
    End Sub

    ''' <summary>
    ''' Opens the model dialog to edit the model chosen in the combo. The title travels through the
    ''' shared BilheteiroAltercaoModelo and is reset to "" once the dialog closes, so a later open
    ''' of that dialog sees no title. Errors are ignored.
    ''' </summary>
    Private Sub EditarModelo()
        Try
            If cmbModelosIngresso.Text = "" Then
                MsgBox("Selecione o modelo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            SimpleButton5.Enabled = False
            BilheteiroAltercaoModelo = cmbModelosIngresso.Text
            frm_bilheteiro_modelos.ShowDialog()
            frm_bilheteiro_modelos.Close()
            BilheteiroAltercaoModelo = ""
            SimpleButton5.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        ExcluirModelo()
    End Sub

    ''' <summary>
    ''' Soft-deletes the chosen model, but only when no live ticket row for this Idloja uses it.
    ''' </summary>
    Private Sub ExcluirModelo()
        Try
            If cmbModelosIngresso.Text = "" Then
                MsgBox("Necessário selecionar o modelo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim dtVerifica As New DataTable
            dtVerifica = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and modelo_ingresso='" & MySqlHelper.EscapeString(cmbModelosIngresso.Text) & "'")
            ' Any use blocks the delete and the count is shown, e.g. three rows give "em 3
            ' ingresso(s)".
            If dtVerifica.Rows.Count > 0 Then
                MsgBox("Este modelo esta em uso em " & dtVerifica.Rows.Count & " ingresso(s),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a exclusão deste modelo " & cmbModelosIngresso.Text, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ' Retires the model by title and reloads the combo so it drops out of the list.
                RealizaConecaoMysqlDataTable("update gw_bilheteiro_modelos set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and titulo='" & MySqlHelper.EscapeString(cmbModelosIngresso.Text) & "'")
                CarregaModelosCAdastrados()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Command handler for the report designer that takes over save and closing commands for the
    ''' design panel it wraps.
    ''' </summary>
    Public Class SaveCommandHandler
        Implements ICommandHandler
        Private panel As XRDesignPanel

        Public Sub New(ByVal panel As XRDesignPanel)
            Me.panel = panel
        End Sub

        ''' <summary>
        ''' Called only for the commands CanHandleCommand accepted, and sends each of them to Save.
        ''' </summary>
        Public Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object) Implements ICommandHandler.HandleCommand
            Save()
        End Sub

        Public Function CanHandleCommand(ByVal command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements ICommandHandler.CanHandleCommand
            ' useNextHandler is False only for SaveFile, SaveFileAs and Closing, so this handler
            ' claims those three and lets every other command pass to the next handler.
            useNextHandler = Not (command = ReportCommand.SaveFile OrElse command = ReportCommand.SaveFileAs OrElse command = ReportCommand.Closing)
            Return Not useNextHandler
        End Function

        Private Sub Save()

        End Sub
    End Class

End Class
