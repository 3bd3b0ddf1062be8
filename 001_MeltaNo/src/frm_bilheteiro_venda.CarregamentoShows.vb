' Sets up the ticket-office sale screen and loads its lists in a chain: shows, then the dates of
' the focused show, then the charge items for the focused show and date. On load, each grid's
' columns are built with CriaColunaGridGeral and given one shared 12-point font, and ribbon parts
' and tabs are hidden according to global flags. Clicking a show reloads its dates, and clicking a
' date reloads the charge items. A double-click or Enter on a charge item opens the quantity
' dialog and then calls CarregaIngressoVendido. NovaVenda resets the sale and asks for
' confirmation when an open order already has rows. The loading methods catch exceptions and pass
' them to GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraGrid.Columns
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Partial Public Class frm_bilheteiro_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds every grid before any data is loaded, because the data loaders and the ColumnEdit
    ''' assignments below look up columns by the names created here.
    ''' </summary>
    Private Sub frm_bilheteiro_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            ' For each grid, the first column is created with True as the third argument and the
            ' later ones with False; the same pattern repeats for every grid below.
            CriaColunaGridGeral(grdViewShow, grdControlShow, True, "Nº Show", FormatType.Numeric, False, True, "", False, False, True, False, "", False, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewShow, grdControlShow, False, "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            grdViewShow.BestFitColumns()
            ' One Font object with the show grid's font family at size 12 is shared by the header,
            ' row and footer appearances of all five grids.
            Dim fonte As New System.Drawing.Font(grdViewShow.Appearance.Row.Font.Name, 12)
            grdViewShow.Appearance.HeaderPanel.Font = fonte
            grdViewShow.Appearance.Row.Font = fonte


            CriaColunaGridGeral(grdViewDatas, grdControlDatas, True, "Data", FormatType.None, False, False, "", False, True, True, False, "", False, False, 0, False, False, "", SummaryItemType.Sum)
            grdViewDatas.Appearance.HeaderPanel.Font = fonte
            grdViewDatas.Appearance.Row.Font = fonte
            grdViewDatas.BestFitColumns()

            ' TefHabilitado is compared as the text "0", while TefHabilitaAvulso is tested as a
            ' Boolean.
            If TefHabilitado = "0" Then RibbonPage2.Visible = False
            If TefHabilitaAvulso = False Then RibbonPageGroup12.Visible = False


            CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, True, "Código Produto", FormatType.Numeric, False, False, "", False, False, True, False, "", False, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCobranca, grdControlCobranca, False, "Valor", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            grdViewCobranca.Appearance.HeaderPanel.Font = fonte
            grdViewCobranca.Appearance.Row.Font = fonte
            grdViewCobranca.BestFitColumns()

            ' The Excluir column must exist before the assignment further down, because
            ' Columns("Excluir") looks it up by name.
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, True, "Excluir", FormatType.Custom, True, False, "", False, True, True, False, "", False, False, 0, False, False, "", SummaryItemType.Sum)
            ' With the text editor disabled, the cell shows only the delete button, and its clicks
            ' go to teste2_ButtonClick.
            Dim bte As RepositoryItemButtonEdit = New RepositoryItemButtonEdit
            bte.Buttons(0).Kind = ButtonPredefines.Delete
            bte.TextEditStyle = TextEditStyles.DisableTextEditor
            AddHandler bte.ButtonClick, AddressOf teste2_ButtonClick
            Dim cbo As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
            cbo.ValueMember = "Excluir"
            cbo.DisplayMember = "Excluir"
            cbo.Buttons.Add(New EditorButton(ButtonPredefines.Delete))
            cbo.Buttons(0).Width = 50
            cbo.Name = "teste"
            ' Only bte becomes the column editor here.
            grdViewLancados.Columns("Excluir").ColumnEdit = bte

            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "Qtd", FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewLancados, grdControlLancados, False, "Total", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            grdViewLancados.Appearance.HeaderPanel.Font = fonte
            grdViewLancados.Appearance.Row.Font = fonte
            grdViewLancados.Appearance.FooterPanel.Font = fonte
            grdViewLancados.BestFitColumns()

            ' Same delete-button column as the sold-tickets grid, but for the service grid, with
            ' clicks going to teste3_ButtonClick.
            CriaColunaGridGeral(grdViewServico, grdControlServico, True, "Excluir", FormatType.Custom, True, False, "", False, True, True, False, "", False, False, 0, False, False, "", SummaryItemType.Sum)
            Dim bte2 As RepositoryItemButtonEdit = New RepositoryItemButtonEdit
            bte2.Buttons(0).Kind = ButtonPredefines.Delete
            bte2.TextEditStyle = TextEditStyles.DisableTextEditor
            AddHandler bte2.ButtonClick, AddressOf teste3_ButtonClick
            Dim cbo2 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
            cbo2.ValueMember = "Excluir"
            cbo2.DisplayMember = "Excluir"
            cbo2.Buttons.Add(New EditorButton(ButtonPredefines.Delete))
            cbo2.Buttons(0).Width = 50
            cbo2.Name = "teste2"
            grdViewServico.Columns("Excluir").ColumnEdit = bte2

            CriaColunaGridGeral(grdViewServico, grdControlServico, False, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewServico, grdControlServico, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewServico, grdControlServico, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewServico, grdControlServico, False, "Qtd", FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewServico, grdControlServico, False, "Total", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, False, "", SummaryItemType.Sum)
            grdViewServico.Appearance.HeaderPanel.Font = fonte
            grdViewServico.Appearance.Row.Font = fonte
            grdViewServico.Appearance.FooterPanel.Font = fonte
            grdViewServico.BestFitColumns()


            ' These checks must come before the PageVisible test below, because that test reads
            ' the visibility set here.
            If BilheteiroIngressoHabilitado = False Then tabIngressos.PageVisible = False
            If BilheteiroServicoHabilitado = False Then tabservicos.PageVisible = False


            lblservidor.Caption = "Servidor: " & ServidorBancoGw
            lblhora.Caption = Now
            lblusuarios.Caption = "Op: " & NomeUsuarioAbertura

            ' When the tickets tab is visible, the shows are loaded first, and dates are loaded
            ' only if at least one show exists, because CarregaDiasShow needs a focused show row.
            ' Otherwise focus goes to the product code box for service sales.
            If tabIngressos.PageVisible = True Then
                CarregaShow()
                If grdViewShow.RowCount > 0 Then
                    CarregaDiasShow()
                    grdViewShow.Focus()
                End If
            Else
                txtcodigo.Focus()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the show grid with one row per show number for the current store whose expiry date is
    ''' today or later, sorted by description.
    ''' </summary>
    Private Sub CarregaShow()
        Try
            Dim data As New DataTable
            Dim datanew As New DataTable

            ' The show number column is typed Double so that the grid applies numeric formatting,
            ' and later code reads it back under the name "Nº Show".
            datanew.Columns.Add("Nº Show", GetType(Double))
            datanew.Columns.Add("Descrição", GetType(String))

            data = RealizaConecaoMysqlDinamicaDataTable("select numero_show,descricao_show from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and data_vencimento_show>='" & FormataDataMysql(Now.Date) & "' group by numero_show order by descricao_show asc", 1, 30, True)

            ' An empty result still binds the empty table, so the grid is cleared rather than left
            ' showing old shows.
            If data.Rows.Count > 0 Then

                For i As Integer = 0 To data.Rows.Count - 1
                    datanew.Rows.Add(data.Rows(i).Item("numero_show"), data.Rows(i).Item("descricao_show"))
                Next

            End If
            grdControlShow.DataSource = datanew
            grdViewShow.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the show dates that can still be sold today for the focused show row. If no row is
    ''' focused, the previously bound date list stays in place.
    ''' </summary>
    Private Sub CarregaDiasShow()
        Try
            If grdViewShow.RowCount > 0 Then

                Dim iLinha As DataRow = grdViewShow.GetFocusedDataRow
                If Not (IsNothing(iLinha)) Then

                    Dim data As New DataTable
                    Dim datanew As New DataTable
                    Dim agora As Date = Now
                    Dim tempo As TimeSpan = New TimeSpan(Now.Hour, Now.Minute, Now.Second)
                    Dim horaingresso As String = ""
                    Dim minuto As String = ""
                    datanew.Columns.Add("Data", GetType(String))

                    ' Grouping by data_show gives one row per show date. "Data" is an alias of
                    ' data_final_venda, so the first and third checks below test the same column.
                    data = RealizaConecaoMysqlDinamicaDataTable("select data_final_venda as Data,hora_final_ingresso,data_inicio_venda,data_final_venda,data_show from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(iLinha("Nº Show").ToString) & "' group by data_show order by data_show asc", 1, 30, True)
                    If data.Rows.Count > 0 Then

                        For i As Integer = 0 To data.Rows.Count - 1
                            ' A date is kept only if today falls between data_inicio_venda and
                            ' data_final_venda, both inclusive.
                            If CDate(data.Rows(i).Item("Data")) >= Now.Date Then
                                If CDate(data.Rows(i).Item("data_inicio_venda")) <= Now.Date Then
                                    If CDate(data.Rows(i).Item("data_final_venda")) >= Now.Date Then
                                        ' On the last sale day, the cut-off time
                                        ' hora_final_ingresso must also be checked. On earlier
                                        ' days the date is added directly.
                                        If CDate(data.Rows(i).Item("data_final_venda")) = Now.Date Then

                                            ' The hour, minute and second are taken from character
                                            ' positions 1–2, 4–5 and 7–8, so the value is expected
                                            ' in HH:mm:ss form.
                                            horaingresso = data.Rows(i).Item("hora_final_ingresso").ToString
                                            'Calcula se ainda está no intervalo da data_show em que ainda pode vendero ingresso
                                            Dim tempoVenda As TimeSpan = New TimeSpan(Mid(horaingresso, 1, 2), Mid(horaingresso, 4, 2), Mid(horaingresso, 7, 2))
                                            ' tempo was captured from the clock when the method
                                            ' started. For example, a cut-off of 18:30:00 at
                                            ' 18:10:05 leaves 19 min 55 s.
                                            Dim tempoFinal As TimeSpan = tempoVenda.Subtract(tempo)

                                            ' Flooring the whole minutes turns 19.9 into "19". At
                                            ' 18:29:30 it gives "00", and after the cut-off it
                                            ' gives a negative value such as "-01".
                                            minuto = CInt(Math.Floor(tempoFinal.TotalMinutes)).ToString("00")

                                            ' The text is converted to a number for the
                                            ' comparison, so a date is listed only while at least
                                            ' one full minute remains before the cut-off.
                                            If minuto > 0 Then
                                                ' data_show is stored as text. CarregaCobrancaGrid
                                                ' converts it back with FormataDataMysql when
                                                ' querying.
                                                datanew.Rows.Add(CStr(data.Rows(i).Item("data_show")))
                                            End If

                                        Else
                                            datanew.Rows.Add(CStr(data.Rows(i).Item("data_show")))
                                        End If
                                    End If
                                End If
                            End If

                        Next
                    End If
                    grdControlDatas.DataSource = datanew
                    grdViewDatas.BestFitColumns()

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub grdControlDatas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlDatas.Click

        CarregaCobrancaGrid()

    End Sub
    ''' <summary>
    ''' Builds the charge-item list for the focused show and date. It finds the charge model
    ''' (modelo_cobranca) of each ticket row. For a model whose profile list contains the operator's
    ''' profile, it adds each product of that model with its code, description and sale price.
    ''' </summary>
    Private Sub CarregaCobrancaGrid()
        Try
            If grdViewShow.RowCount > 0 And grdViewDatas.RowCount > 0 Then
                Dim iLinha As DataRow = grdViewShow.GetFocusedDataRow
                Dim iLinha2 As DataRow = grdViewDatas.GetFocusedDataRow
                If Not (IsNothing(iLinha)) And Not (IsNothing(iLinha2)) Then
                    Dim data As New DataTable, dataitens As New DataTable
                    Dim dataitens2 As New DataTable, datagrid As New DataTable, datamodelo As New DataTable
                    datagrid.Columns.Add("Código Produto", GetType(Double))
                    datagrid.Columns.Add("Descrição", GetType(String))
                    datagrid.Columns.Add("Valor", GetType(Double))
                    Dim i As Integer = 0
                    Dim a As Integer = 0
                    Dim c As Integer = 0
                    ' The grid is unbound first, and datagrid is bound only when a profile
                    ' matches, so an operator with no matching profile ends up with an empty
                    ' charge grid.
                    grdControlCobranca.DataSource = Nothing
                    data = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_ingresso where excluido=0 and idloja='" & Idloja & "' and numero_show='" & MySqlHelper.EscapeString(iLinha("Nº Show").ToString) & "' and data_show='" & FormataDataMysql(iLinha2("Data").ToString) & "'", 1, 30, True)
                    If data.Rows.Count > 0 Then
                        ' datagrid keeps growing across every ticket row of the date, so items
                        ' from all matching models appear in one list.
                        For c = 0 To data.Rows.Count - 1
                            datamodelo = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_cobranca where excluido=0 and idloja='" & Idloja & "' and titulo='" & MySqlHelper.EscapeString(data.Rows(c).Item("modelo_cobranca").ToString) & "' group by titulo", 1, 30, True)
                            If datamodelo.Rows.Count > 0 Then
                                For a = 0 To datamodelo.Rows.Count - 1

                                    ' perfil is a semicolon-separated list. For example,
                                    ' "CAIXA;GERENTE" matches an operator whose profile is exactly
                                    ' CAIXA or exactly GERENTE.
                                    Dim array() As String = Split(datamodelo.Rows(a).Item("perfil"), ";")
                                    For i = 0 To array.Length - 1
                                        'verifica se perfil bate com o perfil do usr do sistema
                                        If array(i) = PerfildoOperadorLogado Then
                                            ' After a match, every charge row with the same title
                                            ' is read, not only the grouped row used for the
                                            ' profile check. Each row gives one product code.
                                            dataitens = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_cobranca where excluido=0 and idloja='" & Idloja & "' and titulo='" & MySqlHelper.EscapeString(data.Rows(c).Item("modelo_cobranca").ToString) & "'", 1, 30, True)
                                            If dataitens.Rows.Count > 0 Then
                                                For j As Integer = 0 To dataitens.Rows.Count - 1
                                                    dataitens2 = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao,valor_venda from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(dataitens.Rows(j).Item("codigo_produto").ToString) & "'", 1, 30, True)
                                                    If dataitens2.Rows.Count > 0 Then
                                                        For p As Integer = 0 To dataitens2.Rows.Count - 1
                                                            ' The values are added in the order of datagrid's
                                                            ' columns: code, description, then sale price as the
                                                            ' value.
                                                            datagrid.Rows.Add(dataitens2.Rows(p).Item("codigo"), dataitens2.Rows(p).Item("descricao"), dataitens2.Rows(p).Item("valor_venda"))
                                                        Next
                                                    End If
                                                Next
                                            End If
                                            grdControlCobranca.DataSource = datagrid
                                            grdViewCobranca.BestFitColumns()
                                            ' Exit For leaves only the profile loop, so the
                                            ' model's items are added once per matching model row,
                                            ' and the outer loops continue.
                                            Exit For
                                        End If

                                    Next
                                Next
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub grdControlCobranca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlCobranca.Click

    End Sub

    Private Sub grdControlLancados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlLancados.Click

    End Sub

    ''' <summary>
    ''' Clicking a show reloads the dates for the row that is now focused.
    ''' </summary>
    Private Sub grdControlShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlShow.Click
        CarregaDiasShow()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        NovaVenda(False)
    End Sub
    ''' <summary>
    ''' Resets the form for a new sale. Passing True skips the confirmation, for a sale that was
    ''' just completed. With False, the user is asked only when the order number caption is numeric
    ''' and the active tab's item grid has rows, and answering No leaves everything unchanged.
    ''' </summary>
    Public Sub NovaVenda(ByVal VendaConcluida As Boolean)
        Try

            If VendaConcluida = False Then
                ' Tab 0 is the ticket sale, checked through the sold-tickets grid. Any other tab
                ' is the service sale, checked through the service grid.
                If tabvendas.SelectedTabPageIndex = 0 Then
                    'verifica se existe pedido para gravar
                    If IsNumeric(lblNumeroPedido.Caption) And grdViewLancados.RowCount > 0 Then
                        If MsgBox("Você deseja realmente cancelar esta venda?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub

                    End If
                Else
                    'verifica se existe pedido para gravar
                    If IsNumeric(lblNumeroPedido.Caption) And grdViewServico.RowCount > 0 Then
                        If MsgBox("Você deseja realmente cancelar esta venda?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then Exit Sub
                    End If
                End If
            End If

            lblNumeroPedido.Caption = ""

            ' CarregaIngressoVendido runs only after the order caption has been emptied.
            CarregaIngressoVendido()

            'Deixa cliente como padrão
            ConsumidorCpfCnpj = ""
            ' Totals are reset as text in comma-decimal form.
            lbltotalvenda.Text = "0,00"
            lbltotalservico.Text = "0,00"
            lblsubtotal.Text = "0,00"
            txtcodigo.Text = ""
            lbldescricao.Text = ""
            lblund.Text = ""
            lblunitario.Text = ""
            txtqtd.Text = ""
            ' Only the service grid is unbound here. The ticket-related grids keep their data.
            grdControlServico.DataSource = Nothing

            ' On the ticket tab, focus goes to the deepest list that has rows: charges, then
            ' dates, then shows.
            If tabvendas.SelectedTabPageIndex = 0 Then
                If grdViewCobranca.RowCount > 0 Then
                    grdViewCobranca.Focus()
                Else
                    If grdViewDatas.RowCount > 0 Then
                        grdViewDatas.Focus()
                    Else
                        If grdViewShow.RowCount > 0 Then
                            grdViewShow.Focus()
                        End If
                    End If

                End If

            Else
                txtcodigo.Focus()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlCobranca_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlCobranca.DoubleClick
        QtdIngresso()
    End Sub
    ''' <summary>
    ''' The quantity dialog opens modally only when there is a charge item to pick.
    ''' CarregaIngressoVendido runs afterwards even when the dialog was not shown.
    ''' </summary>
    Private Sub QtdIngresso()
        Try

            If grdViewCobranca.RowCount > 0 Then
                frm_bilheteiro_qtd.ShowDialog()
            End If

            CarregaIngressoVendido()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlCobranca_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlCobranca.KeyDown
        ' Enter gives the same result as a double-click on the charge grid.
        If e.KeyCode = Keys.Enter Then
            QtdIngresso()
        End If
    End Sub
End Class
