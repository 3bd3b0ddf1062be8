''' <summary>
''' Lets the operator type a note, or build one from saved notes listed in a grid, and then saves it
''' against an item picked elsewhere in the program. On load it hosts a keyboard form in a panel,
''' defines the grid columns, fills the grid from gw_cadobs and clears the text box. Clicking a row
''' or pressing Enter on it appends that note to the text. F3 or BarButtonItem4 clears the text, F5
''' or BarButtonItem5 confirms it, and Esc or BarButtonItem3 closes the form. Confirming reads the
''' shared values FormTecladoVirtual, IdCodigoObservacao and ModuloVendaGeral to choose which table
''' row gets the note, or hands the text back through StrObsProdutoLancamento when the id is not
''' numeric.
''' </summary>
Public Class frm_observacao
    ''' <summary>
    ''' Esc, the close button and the end of ConfirmaObs all leave the form through this method.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each key is tested on its own, so a single key event runs at most one of the three actions.
    ''' </summary>
    Private Sub frm_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If

        If e.KeyCode = Keys.F3 Then
            Call NovoForm()
        End If

        If e.KeyCode = Keys.F5 Then
            Call ConfirmaObs()
        End If
    End Sub

    ''' <summary>
    ''' A Nothing value is returned as it is. Anything else goes through MySqlHelper.EscapeString so
    ''' quote characters cannot end the single-quoted literals that this form builds into its SQL.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        If valor Is Nothing Then
            Return valor
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Columns are added by field name, so they bind to the "id" and "Observação" columns of the
    ''' DataTable built in CarregaObservacoes. The names must match exactly.
    ''' </summary>
    Private Sub CarregaColunasObservacao()
        Dim colunas As DevExpress.XtraGrid.Columns.GridColumn
        Dim fonte As Font
        Dim RepMemo As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Try
            Dim gridview As DevExpress.XtraGrid.Views.Base.ColumnView = CType(Me.GridControl1.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            gridview.Columns.Clear()

            'Coluna do ID 
            colunas = gridview.Columns.AddField("id")
            ' Using the current column count as VisibleIndex places each new column at the end.
            colunas.VisibleIndex = GridView1.Columns.Count
            colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            ' The id column stays bound but hidden at zero width, so each row keeps its id while
            ' only the text is shown.
            colunas.Width = 0
            colunas.Visible = False
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunas.OptionsColumn.AllowMove = False

            ' The memo editor wraps long notes, and RowAutoHeight below lets each row grow to fit
            ' the wrapped text.
            RepMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            colunas = gridview.Columns.AddField("Observação")
            colunas.VisibleIndex = GridView1.Columns.Count
            colunas.DisplayFormat.FormatType.ToString()
            colunas.OptionsColumn.AllowEdit = False
            colunas.OptionsFilter.AllowFilter = False
            colunas.Width = 170
            colunas.ColumnEdit = RepMemo
            colunas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunas.OptionsColumn.AllowMove = False

            GridView1.OptionsView.RowAutoHeight = True
            GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            GridView1.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
            ' The header and the rows share one 14-point font that keeps the row font's family.
            fonte = New Font(GridView1.Appearance.Row.Font.Name, 14)
            GridView1.Appearance.HeaderPanel.Font = fonte
            GridView1.Appearance.Row.Font = fonte

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the columns are defined before the data is bound, and NovoForm runs last
    ''' so the cleared text box ends up with focus.
    ''' </summary>
    Private Sub frm_observacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tecladoVirtual As frm_teclado_completo
        Me.Enabled = True
        tecladoVirtual = New frm_teclado_completo
        ' A Form must have TopLevel set to False before it can be added as a child control of the
        ' panel.
        tecladoVirtual.TopLevel = False
        ' Clearing the panel first ensures that only one keyboard instance is hosted.
        pnlteclado.Controls.Clear()
        pnlteclado.Controls.Add(tecladoVirtual)
        tecladoVirtual.Show()
        Call CarregaColunasObservacao()
        Call CarregaObservacoes()

        Call NovoForm()
    End Sub

    ''' <summary>
    ''' Query results are copied into a local table with fixed column names, so the grid columns
    ''' bind even though the query names its text column obs.
    ''' </summary>
    Private Sub CarregaObservacoes()
        Dim dt As DataTable
        Dim dtcc As DataTable
        Dim r As Integer
        Dim sql As String
        Dim rc As Integer

        Try
            rc = GeraNumeroRandow()
            sql = ""

            dt = New DataTable
            dt.Columns.Add("id", GetType(System.Double))
            dt.Columns.Add("Observação", GetType(System.String))

            dtcc = New DataTable
            ' The subgroup filter applies only when both Grupo and SubGrupo are set, although the
            ' query itself uses only SubGrupo. If either is empty, every note for the store is
            ' listed.
            If ConfiguracaoSistema.Observacao.Grupo <> "" And ConfiguracaoSistema.Observacao.SubGrupo <> "" Then
                ' "group by obs" reduces duplicate texts to one row each, sorted alphabetically.
                ' For a duplicated text, the query does not control which id is kept.
                dtcc = RealizaConecaoMysqlDinamicaDataTable("select id,obs from gw_cadobs where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and subgrupo='" & EscapaSql(ConfiguracaoSistema.Observacao.SubGrupo) & "' group by obs order by obs asc", 1, 30, True)
            Else
                dtcc = RealizaConecaoMysqlDinamicaDataTable("select id,obs from gw_cadobs where excluido=0 and idloja='" & EscapaSql(Idloja) & "' group by obs order by obs asc", 1, 30, True)
            End If

            ' With no rows, the grid is still bound, to an empty table.
            If dtcc.Rows.Count > 0 Then
                For r = 0 To dtcc.Rows.Count - 1
                    dt.Rows.Add(dtcc.Rows(r).Item("id"), dtcc.Rows(r).Item("obs"))
                Next
            End If
            GridControl1.DataSource = dt

            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.BestFitColumns()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Call VoltaTela()
    End Sub

    Private Sub NovoForm()
        txtobs.Text = ""
        txtobs.Focus()
    End Sub

    ''' <summary>
    ''' Every path normalises the text the same way: accents removed, uppercase, then Mid(...,1,100)
    ''' keeps the first 100 characters, so 150 typed characters are stored as 100. The form then
    ''' closes whichever case ran. An unrecognised FormTecladoVirtual value closes the form without
    ''' saving anything.
    ''' </summary>
    Private Sub ConfirmaObs()
        Dim numerocontrolerandow As Integer
        Dim sql As String
        Try

            Select Case FormTecladoVirtual

                Case "PIZZA COMPLEMENTO OBS"
                    ' A numeric IdCodigoObservacao means an existing row is updated directly.
                    ' Otherwise the text is left in StrObsProdutoLancamento for the calling screen
                    ' to use.
                    If IsNumeric(IdCodigoObservacao) = True Then
                        sql = "update gw_pizza_complemento set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                        Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                    Else
                        StrObsProdutoLancamento = Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)
                    End If

                    'Fim parte do codigo 

                Case "PIZZA PIZZA OBS"
                    If IsNumeric(IdCodigoObservacao) = True Then
                        sql = "update gw_pizzatemp set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                        Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                    Else
                        StrObsProdutoLancamento = Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)
                    End If

                    'Fim parte do codigo 

                Case "MONTAGEM COMPLEMENTO"

                    If IsNumeric(IdCodigoObservacao) = True Then
                        sql = "update gw_montagem_pre set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                        Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                    Else
                        StrObsProdutoLancamento = Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)
                    End If

                    'Fim parte do codigo 

                Case "MONTAGEM COMBO"

                    If IsNumeric(IdCodigoObservacao) = True Then
                        sql = "update gw_combo_temp set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                        Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                    Else
                        StrObsProdutoLancamento = Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)
                    End If

                Case "VENDA BALCAO OBS", "VENDA DELIVERY OBS"

                    If IsNumeric(IdCodigoObservacao) = True Then
                        numerocontrolerandow = GeraNumeroRandow()
                        ' ModuloVendaGeral chooses the table, and delivery writes to obs_produto
                        ' rather than obs. After each update, the matching sales form reloads its
                        ' product list so the note appears there. Any other module value updates
                        ' nothing.
                        Select Case ModuloVendaGeral
                            Case "BALCAO"
                                sql = "update gw_balcao_temp set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                                Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                                Call frm_vendas_balcao.CarregaProdutosVendidos()


                            ' Card and table sales share gw_mov_mesas and refresh
                            ' frm_vendas_balcao.
                            Case "CARTAO", "MESA"
                                sql = "update gw_mov_mesas set obs='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                                Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                                Call frm_vendas_balcao.CarregaProdutosVendidos()


                            Case "DELIVERY"
                                sql = "update gw_pedidodelivery_local set obs_produto='" & EscapaSql(Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)) & "' where id='" & EscapaSql(IdCodigoObservacao) & "'"
                                Call RealizaConecaoMysqlDinamicaDataTable(sql, 1, 30, True)
                                Call frm_vendas_delivery.CarregaProdutosVendidos()

                        End Select
                    Else
                        StrObsProdutoLancamento = Mid(UCase(RemoveAcentos(txtobs.Text)), 1, 100)
                    End If
                    'Fim parte do codigo
            End Select
            ' If an exception occurs, this line is skipped, so the form stays open after the error
            ' is logged.
            Call VoltaTela()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Call ConfirmaObs()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Call NovoForm()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click
        Call CarregaObsListaEnter()
    End Sub
    ''' <summary>
    ''' The focused row's note is appended after a single space. For example, the text "SEM CEBOLA"
    ''' plus the row "BEM PASSADO" gives "SEM CEBOLA BEM PASSADO". The DataRowCount check makes an
    ''' empty grid do nothing.
    ''' </summary>
    Private Sub CarregaObsListaEnter()
        Dim dr As DataRow
        Try
            If GridView1.DataRowCount > 0 Then
                dr = GridView1.GetFocusedDataRow()
                If txtobs.Text <> "" Then
                    txtobs.Text = txtobs.Text & " " & dr("Observação").ToString()
                Else
                    txtobs.Text = dr("Observação").ToString()
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter gives keyboard users the same append action that a click gives.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CarregaObsListaEnter()
        End If
    End Sub

End Class
