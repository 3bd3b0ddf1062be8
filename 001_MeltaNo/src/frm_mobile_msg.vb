' Sends a short text message to selected mobile devices and lists the messages already sent, using
' two grids bound to DataTables built from MySQL queries. On load it embeds an on-screen keyboard,
' defines the device grid's columns, fills it with one row per device from gw_android_aut, then
' defines and fills the sent-messages grid from gw_android_msg. A send inserts one gw_android_msg
' row for each checked device and then reloads the sent list. Bar buttons and the keys Escape, F5,
' F6, F7 and F9 route to the same few methods, and the form is disabled while a send runs.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public Class frm_mobile_msg

    ''' <summary>
    ''' Re-enables the form first, so closing also works after a send has left it disabled.
    ''' </summary>
    Private Sub VoltarTela()
        Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the device list with every row checked.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        CarregaComandas("1")
    End Sub

    ''' <summary>
    ''' Keys are ignored while the form is disabled during a send, so no second send or reload can
    ''' start. F6 reloads with all devices checked, F7 with none checked, and F5 refreshes the sent
    ''' list.
    ''' </summary>
    Private Sub frm_mobile_msg_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then VoltarTela()
        If e.KeyCode = Keys.F9 Then EnviaMsg()
        If e.KeyCode = Keys.F6 Then CarregaComandas("1")
        If e.KeyCode = Keys.F7 Then CarregaComandas("0")
        If e.KeyCode = Keys.F5 Then CarragaMsgEnviadas()
    End Sub

    ''' <summary>
    ''' Builds a value for a MySQL string literal by doubling single quotes and backslashes, e.g.
    ''' O'BRIEN becomes O''BRIEN and A\B becomes A\\B. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Sub EnviaMsg()

        Try

            ' The text is upper-cased, trimmed, passed through RemoveAcentos and cut to its first
            ' 99 characters. It is written back so the user sees exactly what will be stored.
            ' Shorter text passes through whole.
            txtmsg.Text = Mid(RemoveAcentos(Trim(UCase(txtmsg.Text))), 1, 99)
            If txtmsg.Text = "" Then
                MsgBox("Necessário informa a mensagem,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtmsg.Focus()
                Exit Sub
            End If
            ' Zero rows means no device was loaded, so there is nothing to address.
            If grdViewComanda.RowCount <= 0 Then
                MsgBox("Não tem nenhuma comanda conectada!", MsgBoxStyle.Critical, "Cydarel")
                txtmsg.Select()
                Exit Sub
            End If

            txtmsg.Focus()

            ' This first pass only counts checked rows, so the send can be refused before anything
            ' is written. The check editor stores the strings "1" and "0", which is why rows are
            ' compared with "1".
            Dim i As Integer
            Dim checados As Double
            For i = 0 To grdViewComanda.DataRowCount - 1
                grdViewComanda.SelectRow(i)
                If grdViewComanda.GetRowCellValue(i, "Check") = "1" Then
                    checados = checados + 1
                End If
            Next
            If checados <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 comanda,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtmsg.Select()
                Exit Sub
            End If

            ' DefaultButton2 makes No the default, so an extra Enter press does not confirm the
            ' send.
            If MsgBox("Você confirma o envio da mensagem?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then

                ' Disabling the form blocks the KeyDown shortcuts and clicks until all inserts are
                ' done.
                Enabled = False

                For i = 0 To grdViewComanda.DataRowCount - 1

                    'seleciona o indice da linha
                    grdViewComanda.SelectRow(i)

                    If grdViewComanda.GetRowCellValue(i, "Check") = "1" Then
                        ' One insert per checked row stores the session operator, the row's device
                        ' number as pc, the normalized text, the current timestamp and the row's
                        ' attendant. Every text value except the timestamp goes through EscapaSql.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_android_msg (operador_envio,pc,msg,datahora,atendente) values ('" & EscapaSql(NomeUsuarioAbertura) & "','" & EscapaSql(grdViewComanda.GetRowCellValue(i, "Nº").ToString) & "','" & EscapaSql(txtmsg.Text) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(grdViewComanda.GetRowCellValue(i, "Atendente").ToString) & "')", 1, 30, True)
                    End If
                Next

                Enabled = True
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                txtmsg.Text = ""
                txtmsg.Select()

                ' Reloads the sent list so the rows just inserted appear at the top.
                CarragaMsgEnviadas()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' The order matters. Each grid's columns are created before its data is loaded, because
    ''' CarragaMsgEnviadas sets widths by looking up columns by name.
    ''' </summary>
    Private Sub frm_mobile_msg_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            Enabled = True

            'chama teclado
            FormTecladoVirtual = "ENVIO MSG COMANDA"

            ' A Form can only be placed inside another control when TopLevel is False. The panel
            ' is cleared first so only one keyboard is hosted.
            Dim frm As New frm_teclado_completo()
            frm.TopLevel = False
            panTeclado.Controls.Clear()
            panTeclado.Controls.Add(frm)
            frm.Show()

            'cria grid comanda
            CriaGridComanda()

            'carrega comandas conectadas
            CarregaComandas("1")

            CriaColunaEnviadas()
            CarragaMsgEnviadas()


            txtmsg.Text = ""

            txtmsg.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads every gw_android_msg row, newest first, into a table with display column names. Data
    ''' Recepção is filled only when checado is "1". For example, a row with checado "0" shows an
    ''' empty reception date.
    ''' </summary>
    Private Sub CarragaMsgEnviadas()

        Try

            ' Unbinding first lets the grid take the new table cleanly.
            grdControlEnviadas.DataSource = Nothing

            Dim dt As New DataTable
            Dim dt_temp As New DataTable
            dt_temp.Columns.Add("Nº", GetType(Double))
            dt_temp.Columns.Add("Operador Envio", GetType(String))
            dt_temp.Columns.Add("Atendente", GetType(String))
            dt_temp.Columns.Add("Data Envio", GetType(String))
            dt_temp.Columns.Add("Data Recepção", GetType(String))
            dt_temp.Columns.Add("check", GetType(Double))
            dt_temp.Columns.Add("Msg", GetType(String))

            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_android_msg order by datahora desc", 1, 30, True)

            'carrega dt com as informações
            If dt.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    dt_temp.Rows.Add(dt.Rows(i)("pc"), dt.Rows(i)("operador_envio"), dt.Rows(i)("atendente"), dt.Rows(i)("datahora"), IIf(dt.Rows(i)("checado") = "1", dt.Rows(i)("datahorarep"), ""), dt.Rows(i)("checado"), dt.Rows(i)("msg"))
                Next
            End If

            'carrega grid
            grdControlEnviadas.DataSource = dt_temp

            'propriedades grid
            Dim font5 As Font = New Font(grdViewEnviadas.Appearance.Row.Font.Name, 14)

            grdViewEnviadas.Appearance.HeaderPanel.Font = font5
            grdViewEnviadas.Appearance.Row.Font = font5
            grdViewEnviadas.Appearance.FooterPanel.Font = font5

            grdViewEnviadas.OptionsView.ShowGroupPanel = False
            grdViewEnviadas.OptionsView.ShowFooter = False
            grdViewEnviadas.OptionsView.ColumnAutoWidth = False
            grdViewEnviadas.OptionsView.RowAutoHeight = True

            ' These lookups need the columns created by CriaColunaEnviadas. A missing column
            ' raises an error that the Catch logs.
            grdViewEnviadas.Columns("Nº").Width = 50
            grdViewEnviadas.Columns("Operador Envio").Width = 150
            grdViewEnviadas.Columns("Atendente").Width = 150
            grdViewEnviadas.Columns("Data Envio").Width = 190
            grdViewEnviadas.Columns("Data Recepção").Width = 190
            grdViewEnviadas.Columns("Msg").Width = 190

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Creates the seven columns with the same names as the table in CarragaMsgEnviadas, so binding
    ''' matches by field name. The calls differ only in the third argument (True only for Nº), the
    ''' format type, and the tenth argument (False only for check).
    ''' </summary>
    Private Sub CriaColunaEnviadas()

        Try

            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, True, "Nº", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "Operador Envio", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "Atendente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "Data Envio", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "Data Recepção", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "check", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewEnviadas, grdControlEnviadas, False, "Msg", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            'memo edit
            Dim m As New RepositoryItemMemoEdit
            ' With RowAutoHeight on, a memo editor lets the message text wrap in its cell.
            grdViewEnviadas.Columns("Msg").ColumnEdit = m

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The argument becomes the Check value of every row: "1" checks all devices and "0" checks
    ''' none. Any non-numeric value falls back to "1".
    ''' </summary>
    Private Sub CarregaComandas(ByVal SituacaoHabilitado As String)

        Try

            grdControlComanda.DataSource = Nothing

            If IsNumeric(SituacaoHabilitado) = False Then SituacaoHabilitado = "1"

            Dim dt As New DataTable
            Dim dt_temp As New DataTable
            ' Check has no type, so it defaults to String and holds the same "1"/"0" strings the
            ' check editor writes.
            dt_temp.Columns.Add("Check")
            dt_temp.Columns.Add("Nº", GetType(Double))
            dt_temp.Columns.Add("Atendente", GetType(String))
            dt_temp.Columns.Add("Data", GetType(String))

            ' The newest login row of each pc gives one row per device.
            dt = RealizaConecaoMysqlDinamicaDataTable("select a.pc,a.operador,a.datahora from gw_android_aut a where a.tipo='COMANDA' and a.id=(select max(b.id) from gw_android_aut b where b.tipo='COMANDA' and b.pc=a.pc) order by a.datahora desc", 1, 30, True)

            'carrega dt com as informações
            If dt.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1
                    ' Each device row takes the device number from pc, the attendant from
                    ' operador, and the login time from datahora.
                    dt_temp.Rows.Add(SituacaoHabilitado, dt.Rows(i)("pc"), dt.Rows(i)("operador"), dt.Rows(i)("datahora"))
                Next
            End If

            'carrega grid
            grdControlComanda.DataSource = dt_temp

            'propriedades grid
            Dim font5 As Font = New Font(grdViewComanda.Appearance.Row.Font.Name, 14)

            grdViewComanda.Appearance.HeaderPanel.Font = font5
            grdViewComanda.Appearance.Row.Font = font5
            grdViewComanda.Appearance.FooterPanel.Font = font5

            grdViewComanda.OptionsView.ShowGroupPanel = False
            grdViewComanda.OptionsView.ShowFooter = False
            ' Columns are best-fitted after binding, so widths follow the loaded content.
            grdViewComanda.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Defines the device grid's columns on the main view with field names matching the table built
    ''' in CarregaComandas. Setting VisibleIndex from the current column count appends each column
    ''' in order. Only Check is editable, through a checkbox that writes "1" or "0" and treats an
    ''' empty value as grayed. The other columns are read-only.
    ''' </summary>
    Private Sub CriaGridComanda()

        Try

            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            Dim MV As DevExpress.XtraGrid.Views.Base.ColumnView = Me.grdControlComanda.MainView
            MV.Columns.Clear()


            col = MV.Columns.AddField("Check")
            col.VisibleIndex = Me.grdViewComanda.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = True
            col.OptionsFilter.AllowFilter = False
            Dim riControlCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
            riControlCheckEdit.ValueChecked = "1"
            riControlCheckEdit.ValueUnchecked = "0"
            riControlCheckEdit.ValueGrayed = ""
            col.ColumnEdit = riControlCheckEdit

            col = MV.Columns.AddField("Nº")
            col.VisibleIndex = Me.grdViewComanda.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = False
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            col.OptionsFilter.AllowFilter = False
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            col.OptionsFilter.AllowFilter = False

            col = MV.Columns.AddField("Atendente")
            col.VisibleIndex = Me.grdViewComanda.Columns.Count
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False

            col = MV.Columns.AddField("Data")
            col.VisibleIndex = Me.grdViewComanda.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same path as F9 and Enter in the message box.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        EnviaMsg()
    End Sub

    Private Sub txtmsg_EditValueChanged(sender As Object, e As EventArgs) Handles txtmsg.EditValueChanged

    End Sub

    ''' <summary>
    ''' Enter sends directly, which still passes through the checks and the confirmation dialog.
    ''' </summary>
    Private Sub txtmsg_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtmsg.KeyDown
        If e.KeyCode = Keys.Enter Then EnviaMsg()
    End Sub

    ''' <summary>
    ''' Same path as Escape.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        VoltarTela()
    End Sub

    ''' <summary>
    ''' Reloads the device list with every row unchecked, so the user can tick individual devices.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        CarregaComandas("0")
    End Sub

    ''' <summary>
    ''' Same path as F5.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        CarragaMsgEnviadas()
    End Sub
End Class
