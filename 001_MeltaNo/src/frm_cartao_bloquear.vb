' Blocks and unblocks card numbers for the current store in the meltano_bloqueio table, and lists
' the cards that are still blocked. On load it places an on-screen keypad in a panel, builds the
' grid columns and fills the grid with the store's blocked cards, newest first, each with its
' total. Each write path (F5, Enter in the card box, the button, the bar item, Delete on a grid
' row and a row's cell button) ends in GravaCartao. GravaCartao works from the text in txtcartao
' and the chosen block or unblock option, writes one insert or update, and then reloads the grid.
' The store id, register number, opening user and manager fields come from shared module-level
' values.
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Public Class frm_cartao_bloquear
    ''' <summary>
    ''' Keys are ignored while the form is disabled. Escape closes the form, and F5 saves using
    ''' whichever option is currently selected.
    ''' </summary>
    Private Sub frm_cartao_bloquear_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Windows.Forms.Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Windows.Forms.Keys.F5 Then
            GravaCartao()
        End If


    End Sub

    Private Sub frm_cartao_bloquear_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Enabled = True

        FormTecladoVirtual = "BLOQUEIO DE CARTAO PERDIDO"
        Dim NovoTeclado As New frm_mini_teclado_geral
        ' A Form has to stop being top-level before it can be added as a child control of the
        ' panel.
        NovoTeclado.TopLevel = False
        panteclado.Controls.Clear()
        panteclado.Controls.Add(NovoTeclado)
        NovoTeclado.Show()

        ' The columns are created before the data is bound, so the grid uses the configured
        ' columns, matched by field name to the DataTable columns built in CarregaListagem.
        CriaColunaCartao()


        CarregaListagem()
        txtcartao.Text = ""

        txtcartao.Select()

    End Sub

    ''' <summary>
    ''' Converts the value to text and escapes it with MySqlHelper.EscapeString, so it can sit
    ''' inside a single-quoted literal in the SQL strings built here.
    ''' </summary>
    Private Function EscapaSql(ByVal Valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(Valor) & "")
    End Function

    Private Sub CarregaListagem()

        Try

            Dim dtLandados As New Data.DataTable
            Dim dtMaster As New Data.DataTable

            ' Excluir holds the card number as well, so the button column and the Delete key can
            ' read the card straight from the row.
            dtLandados.Columns.Add("Excluir", GetType(Double))
            dtLandados.Columns.Add("Nº Cartão", GetType(Double))
            dtLandados.Columns.Add("Data", GetType(String))
            dtLandados.Columns.Add("Operador Cx", GetType(String))
            dtLandados.Columns.Add("Gerente", GetType(String))
            dtLandados.Columns.Add("Nº Caixa", GetType(Double))
            dtLandados.Columns.Add("Total", GetType(Double))

            ' Only rows still blocked (bloqueio=1) for this store are read, newest datahora first.
            ' When a card is unblocked, its rows stop matching this filter and drop out of the
            ' list.
            dtMaster = RealizaConecaoMysqlDinamicaDataTable("select * from meltano_bloqueio where idloja='" & EscapaSql(Idloja) & "' and bloqueio=1 order by datahora desc", 1, 30, True)


            Dim ValorAcumulado As Double = 0

            If dtMaster.Rows.Count > 0 Then

                For i As Integer = 0 To dtMaster.Rows.Count - 1

                    ' The card number fills both the first and second columns. Total comes from
                    ' one VendasObterTotalMesaCartao call for each row, so a list of 20 blocked
                    ' cards makes 20 calls.
                    dtLandados.Rows.Add(dtMaster.Rows(i).Item("numero_cartao"), dtMaster.Rows(i).Item("numero_cartao"), dtMaster.Rows(i).Item("datahora"),
                                        dtMaster.Rows(i).Item("nome_operador"), dtMaster.Rows(i).Item("nome_gerente"), dtMaster.Rows(i).Item("numero_caixa"), VendasObterTotalMesaCartao(CStr(dtMaster.Rows(i).Item("numero_cartao"))))


                Next

            End If


            ' The source is cleared first, so the grid rebinds to the new table even when the
            ' column layout has not changed.
            grdControlCartao.DataSource = Nothing
            grdControlCartao.DataSource = dtLandados
            grdViewCartao.OptionsView.ShowGroupPanel = False

            grdViewCartao.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Attached with AddHandler in CriaColunaCartao rather than with Handles. The sender is the
    ''' cell's button editor, and its text is the Excluir value, which is the card number. The
    ''' handler selects the unblock option and then runs the same path as the Delete key.
    ''' </summary>
    Private Sub btnExcluirLandados_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try


            txtcartao.Text = sender.text
            optdesbloquear.Checked = True

            GravaCartao()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds each column with AddField, using the exact DataTable column names, and places it after
    ''' the columns added before it. All data columns are read-only and cannot be sorted or moved.
    ''' </summary>
    Private Sub CriaColunaCartao()
        Try

            Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn

            With CType(grdControlCartao.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)

                ' Clearing first keeps a second call from duplicating the columns.
                .Columns.Clear()


                'exluir

                Coluna = .Columns.AddField("Excluir")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False


                Dim btnExcluirLandados As New RepositoryItemButtonEdit
                btnExcluirLandados.Buttons(0).Kind = ButtonPredefines.Right
                ' With text editing disabled, the Excluir cell acts only as a button and its card
                ' number cannot be typed over.
                btnExcluirLandados.TextEditStyle = TextEditStyles.DisableTextEditor
                AddHandler btnExcluirLandados.ButtonClick, AddressOf btnExcluirLandados_ButtonClick
                Coluna.ColumnEdit = btnExcluirLandados


                'cartao

                Coluna = .Columns.AddField("Nº Cartão")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False
                Coluna.UnboundType = (DevExpress.Data.UnboundColumnType.Decimal)
                ' The footer shows how many cards are listed. The group summary that follows shows
                ' the same count in group footers.
                Coluna.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "")

                Dim summaryItem311 As New DevExpress.XtraGrid.GridGroupSummaryItem()
                summaryItem311.FieldName = "Nº Cartão"
                summaryItem311.SummaryType = DevExpress.Data.SummaryItemType.Count
                summaryItem311.DisplayFormat = ""
                summaryItem311.ShowInGroupColumnFooter = Coluna
                grdViewCartao.GroupSummary.Add(summaryItem311)


                'data

                Coluna = .Columns.AddField("Data")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False


                'operador

                Coluna = .Columns.AddField("Operador Cx")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType.ToString()
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False


                'gerente

                Coluna = .Columns.AddField("Gerente")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType.ToString()
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False


                'caixa

                Coluna = .Columns.AddField("Nº Caixa")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False


                'valor_liquido

                Coluna = .Columns.AddField("Total")

                Coluna.VisibleIndex = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.Count
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Coluna.OptionsColumn.AllowMove = False
                Coluna.DisplayFormat.FormatString = "{0:c2}"
                Coluna.UnboundType = (DevExpress.Data.UnboundColumnType.Decimal)
                ' The footer sums Total as currency with two decimals. For example, rows of 12.5
                ' and 7.5 show 20.00 in the local currency format.
                Coluna.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")

                Dim summaryItem3 As New DevExpress.XtraGrid.GridGroupSummaryItem()
                summaryItem3.FieldName = "Total"
                summaryItem3.SummaryType = DevExpress.Data.SummaryItemType.Sum
                summaryItem3.DisplayFormat = "{0:c2}"
                summaryItem3.ShowInGroupColumnFooter = Coluna
                grdViewCartao.GroupSummary.Add(summaryItem3)

            End With

            ' Header, rows and footer all use size 12 in the row font's family. The row font is
            ' assigned twice, and font2 is the one that stays.
            Dim font As System.Drawing.Font = New System.Drawing.Font(grdViewCartao.Appearance.Row.Font.Name, 12)
            grdViewCartao.Appearance.HeaderPanel.Font = font
            grdViewCartao.Appearance.Row.Font = font

            Dim font2 As System.Drawing.Font = New System.Drawing.Font(grdViewCartao.Appearance.Row.Font.Name, 12)
            grdViewCartao.Appearance.FooterPanel.Font = font2
            grdViewCartao.Appearance.Row.Font = font2


            grdViewCartao.OptionsView.ShowFooter = True
            grdViewCartao.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears any non-numeric text, for example pasted "12a", which the keystroke filter below
    ''' cannot catch.
    ''' </summary>
    Private Sub txtcartao_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcartao.EditValueChanged
        If IsNumeric(txtcartao.Text) = False Then
            txtcartao.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Validates the number, checks that its current block state fits the chosen option, asks for
    ''' confirmation, writes to the database, then clears the box and reloads the list. Each
    ''' rejection clears the box, returns focus to it and writes nothing.
    ''' </summary>
    Public Sub GravaCartao()

        Try

            If IsNumeric(txtcartao.Text) = False Then
                MsgBox("Cartão inválido!", MsgBoxStyle.Critical, "Gw")

                txtcartao.Text = ""
                txtcartao.Focus()

                Exit Sub
            End If

            ' The text is compared with a number through implicit conversion. "0" or "-3" is
            ' rejected, and "15" passes.
            If txtcartao.Text <= 0 Then
                MsgBox("Cartão inválido!", MsgBoxStyle.Critical, "Gw")

                txtcartao.Text = ""
                txtcartao.Focus()
                Exit Sub
            End If

            Dim VerificaBloqueio As String = ""

            If optbloquear.Checked = True Then

                ' VerificaCartaoBloqueado returning "OK" is treated as not blocked. Any other
                ' returned text is shown to the user as the reason the card cannot be blocked
                ' again.
                VerificaBloqueio = VerificaCartaoBloqueado(txtcartao.Text)

                If VerificaBloqueio <> "OK" Then

                    MsgBox("Este cartão já esta bloqueado segue o retorno:" & vbNewLine & VerificaBloqueio & vbNewLine & ",operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtcartao.Text = ""
                    txtcartao.Focus()

                    Exit Sub

                End If

            Else

                ' Unblocking is the mirror case: it is refused only when the check returns "OK".
                VerificaBloqueio = VerificaCartaoBloqueado(txtcartao.Text)

                If VerificaBloqueio = "OK" Then

                    MsgBox("Este cartão não esta bloqueado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    txtcartao.Text = ""
                    txtcartao.Focus()

                    Exit Sub

                End If

            End If


            ' If no numeric manager code is set, the opening user's code and name are written into
            ' the shared manager fields. They stay there after this method returns.
            If IsNumeric(CodigoGerente) = False Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If

            ' DefaultButton2 makes No the default, so a stray Enter cancels instead of confirming.
            If MsgBox("Você confirma esta operação?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If


            If optbloquear.Checked = True Then

                ' Blocking inserts a new row with bloqueio 1, a full timestamp for datahora and
                ' the current date for data_base. The register number, operator and manager come
                ' from the shared values.
                RealizaConecaoMysqlDinamicaDataTable("insert into meltano_bloqueio (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,numero_cartao,bloqueio,codigo_gerente,nome_gerente) values ('" & EscapaSql(Idloja) & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & txtcartao.Text & "','" & "1" & "','" & EscapaSql(CodigoGerente) & "','" & EscapaSql(NomeGerente) & "')", 1, 30, True)

            Else

                ' The filter matches only the open rows for this card in this store, and sets
                ' bloqueio to 0 on them.
                Dim ComandoUpdate As String = "update meltano_bloqueio set bloqueio=0,codigo_gerente='" & EscapaSql(CodigoGerente) & "',nome_gerente='" & EscapaSql(NomeGerente) & "',datadesbloqueio='" & ObterDataHoraPadraoMysql() & "' where idloja='" & EscapaSql(Idloja) & "' and numero_cartao='" & txtcartao.Text & "' and bloqueio=1"

                RealizaConecaoMysqlDinamicaDataTable(ComandoUpdate, 1, 30, True)

            End If

            ' Clearing the box, confirming to the user and reloading the list show the result of
            ' the write. An unblocked card drops out of the list because it no longer has
            ' bloqueio=1.
            txtcartao.Text = ""

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            CarregaListagem()
            txtcartao.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtcartao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcartao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaCartao()
        End If

    End Sub

    Private Sub txtcartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcartao.KeyPress
        ' Each typed character is replaced by what SomenteNumeros returns for it. EditValueChanged
        ' above still handles text that arrives by other means.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub VoltaTela()

        ' The form is re-enabled before it is closed.
        Me.Enabled = True
        Me.Close()

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub grdControlCartao_Click(sender As Object, e As EventArgs) Handles grdControlCartao.Click

    End Sub

    ''' <summary>
    ''' Delete on the focused grid row unblocks that row's card. It follows the same path as the
    ''' row's button, but any error is logged here.
    ''' </summary>
    Private Sub grdControlCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCartao.KeyDown
        Try
            Dim FocusedRow As DataRow

            If e.KeyCode = Windows.Forms.Keys.Delete Then
                ' The row-count and null checks stop Delete from doing anything on an empty grid
                ' or when no data row is focused.
                If grdViewCartao.RowCount > 0 Then
                    FocusedRow = CType(grdViewCartao, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow()

                    If IsNothing(FocusedRow) = False Then
                        optdesbloquear.Checked = True
                        txtcartao.Text = FocusedRow.Item("Excluir").ToString
                        GravaCartao()
                    End If
                End If

            End If



        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaCartao()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaCartao()
    End Sub

    Private Sub optbloquear_CheckedChanged(sender As Object, e As EventArgs) Handles optbloquear.CheckedChanged

    End Sub

    Private Sub optbloquear_KeyDown(sender As Object, e As KeyEventArgs) Handles optbloquear.KeyDown
        ' Enter on either option moves focus to the card box. From the keyboard the flow is:
        ' choose an option, press Enter, type the number, press Enter to save.
        If e.KeyCode = Keys.Enter Then
            txtcartao.Focus()
        End If

    End Sub

    Private Sub optdesbloquear_CheckedChanged(sender As Object, e As EventArgs) Handles optdesbloquear.CheckedChanged

    End Sub

    Private Sub optdesbloquear_KeyDown(sender As Object, e As KeyEventArgs) Handles optdesbloquear.KeyDown
        ' Same keyboard flow as the block option: Enter moves focus to the card box.
        If e.KeyCode = Keys.Enter Then
            txtcartao.Focus()
        End If

    End Sub

End Class
