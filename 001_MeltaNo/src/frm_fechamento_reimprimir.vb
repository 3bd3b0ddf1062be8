''' <summary>
''' A form that lists the closed cash-register sessions for the current register and lets the user
''' reprint the closing of the selected one. Load builds the grid columns, then fills them from the
''' gw_abertura_caixa table, newest id first. F5, Enter on the grid or the print button all go
''' through ImprimirFechamento. While a reprint runs the form is disabled, and the key handlers
''' ignore input until it is enabled again. Escape and the other button close the form.
''' </summary>
Public Class frm_fechamento_reimprimir

    ''' <summary>
    ''' Re-enables the form before closing, so it is not left disabled after an interrupted reprint.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_fechamento_reimprimir_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While a reprint is in progress the form is disabled, so this early exit keeps F5 from
        ' starting a second reprint.
        If (Me.Enabled = False) Then
            Exit Sub
        End If

        If (e.KeyCode = Keys.F5) Then
            ImprimirFechamento()
        End If

        If (e.KeyCode = Keys.Escape) Then
            VoltaTela()
        End If
    End Sub

    Private Sub CriaColuna()
        Try

            ' Only the first column gets True as its third argument. The captions match the
            ' DataTable column names added in CarregaDados, so a change to one needs the same
            ' change to the other.
            mdlfuncoesgerais.CriaColunaGridGeral(GridView1, GridControl1, True, "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(GridView1, GridControl1, False, "Data Abertura", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(GridView1, GridControl1, False, "Data Fechamento", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(GridView1, GridControl1, False, "Operador Cx", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            mdlfuncoesgerais.CriaColunaGridGeral(GridView1, GridControl1, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaDados()
        Try

            ' Unbinding first means that if the query below throws, the grid stays empty rather
            ' than showing old data.
            GridControl1.DataSource = Nothing

            Dim tabelaMatrixAux As New DataTable
            Dim tabelaMatrix As New DataTable

            ' The id goes into a Double column; ImprimirFechamento later turns it back into text,
            ' for example id 57 becomes 57.0 and then the string "57".
            tabelaMatrix.Columns.Add("Nº Fechamento", GetType(Double))
            tabelaMatrix.Columns.Add("Data Abertura", GetType(String))
            tabelaMatrix.Columns.Add("Data Fechamento", GetType(String))
            tabelaMatrix.Columns.Add("Operador Cx", GetType(String))
            tabelaMatrix.Columns.Add("Gerente", GetType(String))

            ' The register number is escaped before being put into the quoted SQL literal. A
            ' Nothing value becomes an empty string. Only rows with fechado=1 are returned.
            tabelaMatrixAux = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select id,datahoraabertura,datahorafechamento,nome_operador,nome_gerente from gw_abertura_caixa where numero_caixa='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(MdlLicenca.NumeroCaixa, "")) & "' and fechado=1 order by id desc", 1, 30, True)

            ' An empty result skips the copy loop and binds an empty table, so the grid has no
            ' rows.
            If (tabelaMatrixAux.Rows.Count > 0) Then
                For i As Integer = 0 To tabelaMatrixAux.Rows.Count - 1
                    tabelaMatrix.Rows.Add(tabelaMatrixAux.Rows(i).Item("id"), tabelaMatrixAux.Rows(i).Item("datahoraabertura"), tabelaMatrixAux.Rows(i).Item("datahorafechamento"), tabelaMatrixAux.Rows(i).Item("nome_operador"), tabelaMatrixAux.Rows(i).Item("nome_gerente"))
                Next
            End If

            GridControl1.DataSource = tabelaMatrix
            GridView1.OptionsView.ShowGroupPanel = False

            ' Keeps the current row font family but sets it to size 10 for both headers and rows,
            ' then fits the column widths to the new text size.
            Dim fonte = New Font(GridView1.Appearance.Row.Font.Name, 10)
            GridView1.Appearance.HeaderPanel.Font = fonte
            GridView1.Appearance.Row.Font = fonte
            GridView1.BestFitColumns()

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_fechamento_reimprimir_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Enabled = True
        CriaColuna()
        CarregaDados()
    End Sub

    Private Sub ImprimirFechamento()
        Try

            Dim rowX As DataRow

            ' Exits with no message when the grid is empty or no data row is focused.
            If (GridView1.RowCount <= 0) Then
                Exit Sub
            End If

            rowX = GridView1.GetFocusedDataRow
            If IsNothing(rowX) Then
                Exit Sub
            End If

            ' DefaultButton2 makes No the default, so a stray Enter does not confirm the reprint.
            If MsgBox("Você deseja realmente reimprimir o fechamento de caixa Nº: " & rowX("Nº Fechamento").ToString, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                Me.Enabled = False
                prgbarra.Visible = True
                ' Processes pending window messages so the progress bar shows before the blocking
                ' print call.
                My.Application.DoEvents()
                ' On a False result the progress bar is hidden and the form is re-enabled, but no
                ' success message is shown.
                If Not mdlfuncoesgerais.VendasImprimirFitaFechamento(rowX("Nº Fechamento").ToString) Then
                    prgbarra.Visible = False
                    Me.Enabled = True
                    Exit Sub
                End If

                prgbarra.Visible = False
                Me.Enabled = True

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            End If

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ImprimirFechamento()
    End Sub

    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        ' Enter on the grid reprints the focused row, and the confirmation prompt still applies.
        If (e.KeyCode = Keys.Enter) Then
            ImprimirFechamento()
        End If
    End Sub
End Class
