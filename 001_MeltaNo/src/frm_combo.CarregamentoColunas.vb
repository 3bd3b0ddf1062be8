' Runs the combo-assembly screen that opens from a sale. On load it clears the shared combo
' globals and embeds a numeric keypad in a panel. It then reads the product code and order number
' from the counter or delivery sales screen and looks up that product's newest sale row id. Next
' it configures the summary, launched, subgroup and product grids and loads their lists, and in
' edit mode it replays the combo's saved items through GravaItem. The delete button on a launched
' row removes that row from gw_combo_temp and reloads the subgroup list. Each string value put
' into a query is first passed through TextoSql and placed inside single quotes.
Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns "" for Nothing, otherwise MySqlHelper.EscapeString, which backslash-escapes quotes
    ''' and similar characters so the value cannot end the single-quoted literal it is placed in.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Valor)
    End Function

    ''' <summary>
    ''' Order matters here: globals are reset before the sales screen is read, the code is read
    ''' before CarregaDadosProdutoVendido queries by it, and columns are configured before their
    ''' lists are loaded.
    ''' </summary>
    Private Sub frm_combo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            ' Cleared so values from a previous combo do not carry over; if ModuloVendaGeral
            ' matches no case below, the code stays "" and the id lookup searches for an empty
            ' product code.
            CodigoProdutoCombo = ""
            NumeroPedidoCombo = ""
            QtdProdutoCombo = 0
            IdProdutoCombo = ""

            ' Set before the keypad below is created, so anything the keypad reads from it at
            ' creation already sees this value.
            FormTecladoVirtual = "MONTA COMBO CODIGO"

            ' TopLevel = False is required before a Form can be added as a child control of the
            ' panel; clearing the panel first drops any keypad added earlier.
            Dim TecladoNumero As New frm_mini_teclado_geral
            TecladoNumero.TopLevel = False
            panteclado.Controls.Clear()
            panteclado.Controls.Add(TecladoNumero)
            TecladoNumero.Show()


            ' MESA and CARTAO sell on the counter screen, so they read it as BALCAO does.
            Select Case ModuloVendaGeral
                Case "MESA", "CARTAO", "BALCAO"
                    ' Reads from the default instance of the sales form, so it sees whatever that
                    ' open screen currently shows.
                    CodigoProdutoCombo = frm_vendas_balcao.txtcodigo.Text
                    NumeroPedidoCombo = frm_vendas_balcao.lblnumeropedido.Caption
                Case "DELIVERY"
                    CodigoProdutoCombo = frm_vendas_delivery.txtcodigo.Text
                    NumeroPedidoCombo = frm_vendas_delivery.lblnumeropedido.Caption
            End Select

            ' Needs CodigoProdutoCombo, so it must stay after the Select Case.
            CarregaDadosProdutoVendido()

            ' One text column and three numeric ones shown with three decimals (1.5 displays as
            ' 1.500), each with a Sum summary.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, True, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Direito", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Lançado", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Pendente", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "Opcional", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' CriaColunaSubGrupo and CriaColunaProduto loop over columns that already exist, so
            ' they affect only columns present when they run.
            CriaColunaLancado()
            CriaColunaSubGrupo()
            CarregaListaSubGrupo()
            CriaColunaProduto()
            CarregaProdutosCombo()

            ' Edit mode: saved items are fed back through the same path as typed entries.
            If AuteracaoCombo = True Then CarregaItensAlteracao()

            ' CarregaItensAlteracao leaves the last replayed row's code and quantity in the
            ' inputs, so they are cleared here.
            txtcodigo.Text = ""
            txtqtd.Text = ""
            txtcodigo.Select()

            AddHandler lytViewSubGrupo.CustomDrawCardFieldValue, AddressOf lytViewSubGrupo_CustomDrawCardFieldValue

        Catch ex As Exception
            ' Any failure is logged and the form stays open in whatever state it reached.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the module's table and selects the rows whose id_combo equals NumeroGeralBase. The
    ''' delivery query aliases obs_produto as obs so each branch yields obs, codigo_produto and qtd.
    ''' For each row it fills StrObsProdutoLancamento and the two text boxes, then calls GravaItem
    ''' as if the user had typed them, so rows (code 12, qty 2) and (code 30, qty 1) lead to two
    ''' GravaItem calls.
    ''' </summary>
    Private Sub CarregaItensAlteracao()
        Try
            Dim dt As New DataTable

            Select Case ModuloVendaGeral
                Case "BALCAO"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and idloja='" & TextoSql(Idloja) & "' and id_combo='" & TextoSql(NumeroGeralBase) & "'", 1, TIMEOUT_sqls, True)
                Case "CARTAO", "MESA"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & TextoSql(Idloja) & "' and id_combo='" & TextoSql(NumeroGeralBase) & "'", 1, TIMEOUT_sqls, True)
                Case "DELIVERY"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select obs_produto as obs,codigo_produto,qtd from gw_pedidodelivery_local where excluido=0 and idloja='" & TextoSql(Idloja) & "' and id_combo='" & TextoSql(NumeroGeralBase) & "'", 1, TIMEOUT_sqls, True)
            End Select


            ' An unrecognised module leaves dt as an empty table, which also reaches the error
            ' message.
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    StrObsProdutoLancamento = dt.Rows(i)("obs")

                    txtcodigo.Text = dt.Rows(i)("codigo_produto")
                    txtqtd.Text = dt.Rows(i)("qtd")

                    GravaItem()
                Next
            Else
                MsgBox("Não foi possível selecinar os itens do combo!", MsgBoxStyle.Critical, "Cydarel")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when txtcodigo holds a number. It reads the gw_combo rows whose master code is
    ''' CodigoProdutoCombo and compares the subgroup label with the first row's subgroup. With no
    ''' rows it warns and calls VoltaTela.
    ''' </summary>
    Private Sub CarregaPendenciaCombo()
        Try
            If IsNumeric(txtcodigo.Text) = True Then
                Dim dt As New DataTable
                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_combo where excluido=0 and idloja='" & TextoSql(Idloja) & "' and codigo_master='" & TextoSql(CodigoProdutoCombo) & "'", 1, TIMEOUT_sqls, True)

                If dt.Rows.Count > 0 Then
                    If lblsubgrupo.Text = dt.Rows(0)("subgrupo") Then
                    Else
                    End If
                Else
                    MsgBox("Não foi possível selecionar os dados do combo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    VoltaTela()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks in the module's table for the row with this product code and the opening operator, and
    ''' keeps the highest id through "order by id desc limit 0,1". With matching ids 40 and 57 it
    ''' keeps 57. With no match it warns and calls VoltaTela.
    ''' </summary>
    Private Sub CarregaDadosProdutoVendido()
        Try
            Dim dt As New DataTable

            Select Case ModuloVendaGeral
                Case "BALCAO"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & TextoSql(Idloja) & "' and codigo_produto='" & TextoSql(CodigoProdutoCombo) & "' and codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
                Case "CARTAO", "MESA"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & TextoSql(Idloja) & "' and codigo_produto='" & TextoSql(CodigoProdutoCombo) & "' and codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
                Case "DELIVERY"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & TextoSql(Idloja) & "' and codigo_produto='" & TextoSql(CodigoProdutoCombo) & "' and codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "' order by id desc limit 0,1", 1, TIMEOUT_sqls, True)
            End Select

            If dt.Rows.Count > 0 Then
                IdProdutoCombo = dt.Rows(0)("id")
            Else
                MsgBox("Não foi possível localizar o id do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                VoltaTela()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes every product card field read-only and unfocusable, with no sorting or filtering, and
    ''' gives it a memo editor and a minimum size of 90x40. "Código" is hidden but stays in the data
    ''' source.
    ''' </summary>
    Private Sub CriaColunaProduto()
        Try

            For Each Col As DevExpress.XtraGrid.Columns.GridColumn In lytViewProdutos.Columns
                Col.OptionsColumn.AllowEdit = False
                Col.OptionsColumn.AllowFocus = False
                Col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Col.OptionsFilter.AllowFilter = False

                Dim Edit As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Col.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                ' LayoutViewField exists only on LayoutViewColumn, hence the cast from GridColumn.
                Dim DtColuns As DevExpress.XtraGrid.Columns.LayoutViewColumn = Col
                DtColuns.LayoutViewField.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                DtColuns.LayoutViewField.MinSize = New Size(90, 40)

                If Col.FieldName = "Código" Then
                    Col.Visible = False
                End If
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same card setup as CriaColunaProduto, applied to the subgroup view, with "Opcional" hidden
    ''' instead.
    ''' </summary>
    Private Sub CriaColunaSubGrupo()
        Try

            For Each Col As DevExpress.XtraGrid.Columns.GridColumn In lytViewSubGrupo.Columns
                Col.OptionsColumn.AllowEdit = False
                Col.OptionsColumn.AllowFocus = False
                Col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Col.OptionsFilter.AllowFilter = False

                Dim Edit As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Col.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Dim DtColuns As DevExpress.XtraGrid.Columns.LayoutViewColumn = Col
                DtColuns.LayoutViewField.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                DtColuns.LayoutViewField.MinSize = New Size(90, 40)

                If Col.FieldName = "Opcional" Then
                    Col.Visible = False
                End If
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and rebuilds the main view's columns. Each VisibleIndex takes grdViewLancado's
    ''' current column count, so when that view is the main view the fields appear in the order they
    ''' are added: Excluir, Descrição, Qtd, SubGrupo, Obs.
    ''' </summary>
    Private Sub CriaColunaLancado()
        Try

            Dim ViewGeral As DevExpress.XtraGrid.Views.Base.ColumnView = grdControlLancado.MainView
            ViewGeral.Columns.Clear()

            Dim col As DevExpress.XtraGrid.Columns.GridColumn

            ' A button-only editor: HideTextEditor leaves just the button visible, and a click
            ' goes to btnExcluirLandados_ButtonClick.
            col = ViewGeral.Columns.AddField("Excluir")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False
            Dim RepositoryItem As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            RepositoryItem.Buttons(0).Kind = CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines)
            RepositoryItem.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler RepositoryItem.ButtonClick, AddressOf btnExcluirLandados_ButtonClick
            col.ColumnEdit = RepositoryItem

            col = ViewGeral.Columns.AddField("Descrição")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False

            col = ViewGeral.Columns.AddField("Qtd")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False


            col = ViewGeral.Columns.AddField("SubGrupo")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False

            col = ViewGeral.Columns.AddField("Obs")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False

            ' id and Código stay in the row data but have zero width and are not visible.
            col = ViewGeral.Columns.AddField("id")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.Width = 0
            col.Visible = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False

            col = ViewGeral.Columns.AddField("Código")
            col.VisibleIndex = grdViewLancado.Columns.Count
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            col.Width = 0
            col.Visible = False
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = False

            ' Header and rows share the row font family at 12 points.
            Dim FontColumn As New Font(grdViewLancado.Appearance.Row.Font.Name, 12)
            grdViewLancado.Appearance.HeaderPanel.Font = FontColumn
            grdViewLancado.Appearance.Row.Font = FontColumn

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Non-numeric ids are ignored. A numeric id deletes that gw_combo_temp row, and the subgroup
    ''' list is then reloaded.
    ''' </summary>
    Private Sub ExcluiLancados(ByVal IdProduto As String)
        Try
            If IsNumeric(IdProduto) = True Then
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_combo_temp where id='" & TextoSql(IdProduto) & "'", 1, TIMEOUT_sqls, True)
                CarregaListaSubGrupo()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The editor's text, read late-bound from sender, is passed on as the row id to delete.
    ''' </summary>
    Private Sub btnExcluirLandados_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ExcluiLancados(sender.text)
        Catch ex As Exception

        End Try
    End Sub
End Class
