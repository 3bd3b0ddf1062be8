' Builds the combo-assembly screen of frm_combo. It shows the subgroups a combo product grants,
' how many items each allows, how many are already entered and how many remain, and it lets the
' user pick products from those subgroups. CarregaListaSubGrupo fills the subgroup cards, the
' summary grid and the entered-items grid from gw_combo, gw_combo_opcional and gw_combo_temp.
' Clicking a card runs CarregaProdutosCombo to list that subgroup's products, and
' CarregaProdutoCampo and ConsultaProduto read back the product's subgroup and its pending count
' from the summary grid. Shared values such as Idloja, IdProdutoCombo, CodigoProdutoCombo and
' ModuloVendaGeral must be set before the list is loaded.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports MySql.Data.MySqlClient
Imports System.Drawing.Color

Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns any value into text and escapes it for MySQL, so it can be placed between the single
    ''' quotes of the concatenated queries below. Every filter value in this file goes through it.
    ''' </summary>
    Private Function EscapaValorSql(valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

#Region "CategoriaProdutos"
    Private Sub CarregaListaSubGrupo()
        Try

            ' All three grids are unbound first, so an exception before rebinding leaves them
            ' empty instead of showing data from another combo.
            grdControlSubGrupo.DataSource = Nothing
            grdControlResumo.DataSource = Nothing
            grdControlLancado.DataSource = Nothing
            Dim filtro_multicombo As String = ""
            Dim tabela_subgrupo As New DataTable
            Dim tabela_lista_subgrupo As New DataTable
            Dim tabela_lancado As New DataTable
            ' Columns of the entered-items grid. The gw_combo_temp id is written both to Excluir
            ' and to Id.
            tabela_lancado.Columns.Add("Excluir", GetType(String))
            tabela_lancado.Columns.Add("Descrição", GetType(String))
            tabela_lancado.Columns.Add("Qtd", GetType(Double))
            tabela_lancado.Columns.Add("SubGrupo", GetType(String))
            tabela_lancado.Columns.Add("Obs", GetType(String))
            tabela_lancado.Columns.Add("Id", GetType(Double))
            tabela_lancado.Columns.Add("Código", GetType(Double))


            Dim tabela_lancado_temp As New DataTable
            tabela_lancado_temp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_combo_temp where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and idcombo='" & EscapaValorSql(IdProdutoCombo) & "'", 1, TIMEOUT_sqls, True)
            If tabela_lancado_temp.Rows.Count > 0 Then
                For i = 0 To tabela_lancado_temp.Rows.Count - 1
                    ' Values follow the Columns.Add order above: id goes to Excluir and Id,
                    ' qtd_item to Qtd and codigo_item to Código.
                    tabela_lancado.Rows.Add(tabela_lancado_temp.Rows(i)("id"), tabela_lancado_temp.Rows(i)("descricao"), tabela_lancado_temp.Rows(i)("qtd_item"), tabela_lancado_temp.Rows(i)("subgrupo"), tabela_lancado_temp.Rows(i)("obs"), tabela_lancado_temp.Rows(i)("id"), tabela_lancado_temp.Rows(i)("codigo_item"))
                Next
            End If

            grdControlLancado.DataSource = tabela_lancado
            grdViewLancado.OptionsView.ShowGroupPanel = False
            grdViewLancado.OptionsView.ColumnAutoWidth = False
            grdViewLancado.BestFitColumns()
            Dim tabela_resumo As New DataTable
            Dim tabela_resumo_temp As New DataTable

            ' Direito is the quantity allowed, Lançado the quantity entered so far and Pendente
            ' their difference. Opcional names an optional subgroup that shares the master
            ' subgroup's allowance.
            tabela_resumo_temp.Columns.Add("SubGrupo", GetType(String))
            tabela_resumo_temp.Columns.Add("Direito", GetType(Double))
            tabela_resumo_temp.Columns.Add("Lançado", GetType(Double))
            tabela_resumo_temp.Columns.Add("Pendente", GetType(Double))
            tabela_resumo_temp.Columns.Add("Opcional", GetType(String))
            ' Feeds the subgroup cards. Opcional "0" marks a subgroup taken from gw_combo itself,
            ' and "1" marks one reached through gw_combo_opcional.
            tabela_lista_subgrupo.Columns.Add("SubGrupo", GetType(String))
            tabela_lista_subgrupo.Columns.Add("Opcional", GetType(String))
            ' The combo quantity comes from the quantity box of whichever sales form is active.
            ' For any other ModuloVendaGeral value, the previous QtdProdutoCombo is kept.
            Select Case ModuloVendaGeral
                Case "CARTAO", "MESA", "BALCAO"
                    QtdProdutoCombo = frm_vendas_balcao.txtqtd.Text
                Case "DELIVERY"
                    QtdProdutoCombo = frm_vendas_delivery.txtqtd.Text
            End Select
            Dim qtd_master_prod As Double
            qtd_master_prod = QtdProdutoCombo
            Dim Qtd_produto As Double
            Dim qtd_lancado As Double
            Dim qtd_pendente As Double
            Dim cont_opcional As Integer
            Dim cont_combo As Integer
            Dim cont_combo_op As Double
            Qtd_produto = 1
            ' Each gw_combo row for the master code is one subgroup, with the number of items it
            ' grants per unit of the combo.
            tabela_subgrupo = RealizaConecaoMysqlDinamicaDataTable("select subgrupo,qtd from gw_combo where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and codigo_master='" & EscapaValorSql(CodigoProdutoCombo) & "'", 1, TIMEOUT_sqls, True)
            If tabela_subgrupo.Rows.Count > 0 Then
                For i = 0 To tabela_subgrupo.Rows.Count - 1
                    tabela_lista_subgrupo.Rows.Add(tabela_subgrupo.Rows(i)("subgrupo"), "0")
                    ' The allowance scales with the combo quantity. For example, qtd 2 per combo
                    ' with 3 combos ordered gives Direito 6.
                    Qtd_produto = CDbl(tabela_subgrupo.Rows(i)("Qtd")) * qtd_master_prod
                    tabela_resumo = Nothing
                    ' This first optional lookup only decides how the sum query is built.
                    tabela_resumo = RealizaConecaoMysqlDinamicaDataTable("select sub_opcional from gw_combo_opcional where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and sub_master='" & EscapaValorSql(tabela_subgrupo.Rows(i)("subgrupo")) & "'", 1, TIMEOUT_sqls, True)
                    If tabela_resumo.Rows.Count > 0 Then
                        filtro_multicombo = ""
                        For j = 0 To tabela_resumo.Rows.Count - 1
                            If filtro_multicombo = "" Then
                                ' SQL AND binds tighter than OR, so each clause is a complete
                                ' condition. The query sums qtd_item over the master subgroup and
                                ' all of its optional subgroups, so items entered in an optional
                                ' subgroup use up the master's allowance. The first pass writes
                                ' both the master clause and the first optional clause.
                                filtro_multicombo = " excluido=0 and idcombo='" & EscapaValorSql(IdProdutoCombo) & "' and subgrupo='" & EscapaValorSql(tabela_subgrupo.Rows(i)("SubGrupo")) & "'"
                                filtro_multicombo = filtro_multicombo & " or excluido=0 and idcombo='" & EscapaValorSql(IdProdutoCombo) & "' and subgrupo='" & EscapaValorSql(tabela_resumo.Rows(j)("sub_opcional")) & "'"
                            Else
                                filtro_multicombo = filtro_multicombo & " or excluido=0 and idcombo='" & EscapaValorSql(IdProdutoCombo) & "' and subgrupo='" & EscapaValorSql(tabela_resumo.Rows(j)("sub_opcional")) & "'"
                            End If
                        Next
                        ' The OR chain becomes the WHERE part of one aggregate query.
                        filtro_multicombo = "select sum(qtd_item) as lancado from gw_combo_temp where" & filtro_multicombo
                    Else
                        filtro_multicombo = "select sum(qtd_item) as lancado from gw_combo_temp where excluido=0 and idcombo='" & EscapaValorSql(IdProdutoCombo) & "' and subgrupo='" & EscapaValorSql(tabela_subgrupo.Rows(i)("SubGrupo")) & "'"
                    End If
                    tabela_resumo = Nothing
                    tabela_resumo = RealizaConecaoMysqlDinamicaDataTable(filtro_multicombo, 1, TIMEOUT_sqls, True)
                    If tabela_resumo.Rows.Count > 0 Then
                        ' SUM over no matching rows returns a single NULL row, which is read as
                        ' nothing entered yet.
                        If IsDBNull(tabela_resumo.Rows(0)("lancado")) = True Then
                            qtd_lancado = 0
                        Else
                            qtd_lancado = tabela_resumo.Rows(0)("lancado")
                        End If
                    End If
                    ' For example, Direito 6 with 4 entered gives Pendente 2. The value goes
                    ' negative if more was entered than allowed.
                    qtd_pendente = Qtd_produto - qtd_lancado
                    tabela_resumo = Nothing
                    ' The second lookup groups and sorts the optional names, so each one appears
                    ' once, in alphabetical order, on the cards and in the summary.
                    tabela_resumo = RealizaConecaoMysqlDinamicaDataTable("select sub_opcional from gw_combo_opcional where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and sub_master='" & EscapaValorSql(tabela_subgrupo.Rows(i)("SubGrupo")) & "' group by sub_opcional order by sub_opcional asc", 1, TIMEOUT_sqls, True)
                    If tabela_resumo.Rows.Count > 0 Then

                        For j = 0 To tabela_resumo.Rows.Count - 1
                            cont_combo_op = cont_combo_op + 1
                            tabela_lista_subgrupo.Rows.Add(tabela_resumo.Rows(j)("sub_opcional"), "1")
                            ' Each optional subgroup gets its own summary row that repeats the
                            ' master's three numbers. The shared allowance therefore shows once
                            ' per optional under the master's group.
                            tabela_resumo_temp.Rows.Add(tabela_subgrupo.Rows(i)("subgrupo"), Qtd_produto, qtd_lancado, qtd_pendente, tabela_resumo.Rows(j)("sub_opcional"))
                        Next

                    Else
                        ' A subgroup without optionals gets a single summary row with an empty
                        ' Opcional.
                        tabela_resumo_temp.Rows.Add(tabela_subgrupo.Rows(i)("subgrupo"), Qtd_produto, qtd_lancado, qtd_pendente, "")
                    End If

                Next

            End If


            ' The cards are shown in multiple rows with no caption, header, filter panel or
            ' scrollbars. Moving through them is left to the arrow buttons.
            grdControlSubGrupo.DataSource = tabela_lista_subgrupo
            lytViewSubGrupo.OptionsView.ShowCardCaption = False
            lytViewSubGrupo.OptionsView.ShowCardFieldBorders = False
            lytViewSubGrupo.OptionsView.ViewMode = LayoutViewMode.MultiRow
            lytViewSubGrupo.OptionsView.ShowHeaderPanel = False
            lytViewSubGrupo.HideCustomizationForm()
            lytViewSubGrupo.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
            lytViewSubGrupo.CardMinSize = New Size(90, 40)
            lytViewSubGrupo.Appearance.CardCaption.BackColor = Black
            lytViewSubGrupo.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never


            grdControlResumo.DataSource = tabela_resumo_temp
            grdViewResumo.OptionsView.ShowGroupPanel = False
            ' Grouping by SubGrupo gathers a master's optional rows under one header.
            ' ExpandAllGroups keeps the data rows visible, and ConsultaProduto walks only visible
            ' rows.
            grdViewResumo.Columns("SubGrupo").GroupIndex = 0
            grdViewResumo.ExpandAllGroups()
            grdViewResumo.OptionsView.ColumnAutoWidth = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on every toggle, so each press moves one page back whichever way the
    ''' button's state changes. Errors from paging are ignored.
    ''' </summary>
    Private Sub btnacimacategoria_CheckedChanged(sender As Object, e As EventArgs) Handles btnacimacategoria.CheckedChanged
        Try
            lytViewSubGrupo.MovePrevPage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves one page forward on every toggle. Errors are ignored, as with the button above.
    ''' </summary>
    Private Sub btnabaixocategoria_CheckedChanged(sender As Object, e As EventArgs) Handles btnabaixocategoria.CheckedChanged
        Try
            lytViewSubGrupo.MoveNextPage()
        Catch ex As Exception

        End Try
    End Sub


#End Region


    ''' <summary>
    ''' Lists the products of the focused subgroup card. The code, description, pending and quantity
    ''' fields are cleared first, so no earlier product selection remains.
    ''' </summary>
    Private Sub CarregaProdutosCombo()
        Try


            If lytViewSubGrupo.RowCount > 0 Then
                Dim row As DataRow = lytViewSubGrupo.GetFocusedDataRow
                If IsNothing(row) = False Then
                    Dim tabela As New DataTable
                    Dim tabela_lista As New DataTable
                    tabela_lista.Columns.Add("Descrição", GetType(String))
                    tabela_lista.Columns.Add("Código", GetType(Double))
                    txtcodigo.Text = ""
                    lbldescricao.Text = ""
                    lblpendente.Text = ""
                    txtqtd.Text = ""
                    grdControlProdutos.DataSource = Nothing
                    ' Only products that are not deleted, not hidden and have a sale price above
                    ' zero are listed, and only those in the subgroup named on the card, whether
                    ' master or optional.
                    tabela = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao from gw_produto where excluido=0 and nao_visualizar=0 and valor_venda>0 and idloja='" & EscapaValorSql(Idloja) & "' and subgrupo='" & EscapaValorSql(row("SubGrupo").ToString) & "'", 1, TIMEOUT_sqls, True)
                    If tabela.Rows.Count > 0 Then
                        For i = 0 To tabela.Rows.Count - 1
                            tabela_lista.Rows.Add(tabela.Rows(i)("descricao"), tabela.Rows(i)("codigo"))
                        Next
                    End If
                    ' Uses the same card layout as the subgroups, with larger cards that fit a
                    ' description and code.
                    grdControlProdutos.DataSource = tabela_lista
                    lytViewProdutos.OptionsView.ShowCardCaption = False
                    lytViewProdutos.OptionsView.ShowCardFieldBorders = False
                    lytViewProdutos.OptionsView.ViewMode = LayoutViewMode.MultiRow
                    lytViewProdutos.OptionsView.ShowHeaderPanel = False
                    lytViewProdutos.HideCustomizationForm()
                    lytViewProdutos.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
                    lytViewProdutos.CardMinSize = New Size(108, 60)
                    lytViewProdutos.Appearance.CardCaption.BackColor = Black
                    lytViewProdutos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never


                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A click anywhere on the subgroup cards reloads the product list for the card that holds
    ''' focus.
    ''' </summary>
    Private Sub grdControlSubGrupo_Click(sender As Object, e As EventArgs) Handles grdControlSubGrupo.Click
        CarregaProdutosCombo()
    End Sub

    ''' <summary>
    ''' Pages the product cards back on every toggle, ignoring errors.
    ''' </summary>
    Private Sub btnacimaprodutos_CheckedChanged(sender As Object, e As EventArgs) Handles btnacimaprodutos.CheckedChanged
        Try
            lytViewProdutos.MovePrevPage()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pages the product cards forward on every toggle, ignoring errors.
    ''' </summary>
    Private Sub btnbaixaprodutos_CheckedChanged(sender As Object, e As EventArgs) Handles btnbaixaprodutos.CheckedChanged
        Try
            lytViewProdutos.MoveNextPage()
        Catch ex As Exception

        End Try
    End Sub

#Region "ConsultaProduto"


    ''' <summary>
    ''' Looks up the typed code among the products of every subgroup card. It shows the product's
    ''' description and subgroup, then takes the pending count for that subgroup from the summary
    ''' grid. A non-numeric code or an empty card list clears the fields.
    ''' </summary>
    Private Sub ConsultaProduto()
        Try
            If IsNumeric(txtcodigo.Text) = True Then
                If lytViewSubGrupo.RowCount > 0 Then
                    Dim linha As Integer
                    Dim linhavisual As Integer
                    Dim rowHandle As Integer
                    Dim tabela_prod_Local As New DataTable
                    Dim tabela_prod As New DataTable
                    Dim filtro As String = ""
                    Dim TabelaParcial As New DataTable
                    Dim tabela_resumo As New DataTable
                    lbldescricao.Text = ""
                    lblpendente.Text = ""
                    ' Adds one OR'd condition per card, so a product matches only if its own
                    ' subgroup is one of this combo's cards. SelectRow also marks each card as
                    ' selected along the way.
                    For linha = 0 To lytViewSubGrupo.RowCount - 1
                        lytViewSubGrupo.SelectRow(linha)
                        If filtro = "" Then
                            filtro = " subgrupo='" & EscapaValorSql(lytViewSubGrupo.GetRowCellValue(linha, "SubGrupo")) & "' and excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and nao_visualizar=0 and codigo='" & EscapaValorSql(txtcodigo.Text) & "'"
                        Else
                            filtro = filtro & " or  subgrupo='" & EscapaValorSql(lytViewSubGrupo.GetRowCellValue(linha, "SubGrupo")) & "' and excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and nao_visualizar=0 and codigo='" & EscapaValorSql(txtcodigo.Text) & "'"
                        End If


                    Next
                    tabela_prod_Local = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where " & filtro, 1, TIMEOUT_sqls, True)
                    If tabela_prod_Local.Rows.Count > 0 Then
                        ' When several rows match, the first one returned is used.
                        lbldescricao.Text = tabela_prod_Local.Rows(0)("descricao")
                        lblsubgrupo.Text = tabela_prod_Local.Rows(0)("subgrupo")
                        linhavisual = 0
                        ' Walks the summary grid by visible index. Past the last row,
                        ' GetVisibleRowHandle returns InvalidRowHandle, which ends the loop.
                        rowHandle = grdViewResumo.GetVisibleRowHandle(linhavisual)
                        While rowHandle <> GridControl.InvalidRowHandle
                            ' Group header rows carry no cell values, so they are skipped.
                            If grdViewResumo.IsGroupRow(rowHandle) = False Then
                                ' Either column may match. A product in optional X under master Y
                                ' matches the row (Y, X) and shows Y's pending count, which
                                ' already includes what was entered in X. If no row matches,
                                ' lblpendente stays empty.
                                If grdViewResumo.GetRowCellValue(rowHandle, "SubGrupo") = lblsubgrupo.Text Or grdViewResumo.GetRowCellValue(rowHandle, "Opcional") = lblsubgrupo.Text Then
                                    lblpendente.Text = grdViewResumo.GetRowCellValue(rowHandle, "Pendente")
                                    Exit While
                                End If

                            End If
                            linhavisual = grdViewResumo.GetNextVisibleRow(linhavisual)
                            rowHandle = grdViewResumo.GetVisibleRowHandle(linhavisual)
                        End While
                    Else
                        lbldescricao.Text = ""
                        lblpendente.Text = ""
                        lblsubgrupo.Text = ""
                    End If
                Else
                    lbldescricao.Text = ""
                    lblpendente.Text = ""
                    lblsubgrupo.Text = ""
                    txtqtd.Text = ""
                End If
            Else
                lbldescricao.Text = ""
                lblpendente.Text = ""
                lblsubgrupo.Text = ""
                txtqtd.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region


    Private Sub txtcodigo_BindingContextChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Non-numeric text is cleared before the lookup, so ConsultaProduto then takes its clearing
    ''' branch.
    ''' </summary>
    Private Sub txtcodigo_EditValueChanged(sender As Object, e As EventArgs)
        If IsNumeric(txtcodigo.Text) = False Then
            txtcodigo.Text = ""
        End If
        ConsultaProduto()

    End Sub

    ''' <summary>
    ''' FormTecladoVirtual is shared state naming the field that input currently targets. Here it is
    ''' set to the code field.
    ''' </summary>
    Private Sub txtcodigo_GotFocus(sender As Object, e As EventArgs)
        FormTecladoVirtual = "MONTA COMBO CODIGO"
    End Sub
    ''' <summary>
    ''' Enter moves on to the quantity box.
    ''' </summary>
    Private Sub txtcodigo_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtqtd.Select()
        End If
    End Sub

    ''' <summary>
    ''' Copies the focused product card's code into txtcodigo and defaults the quantity to 1.
    ''' </summary>
    Private Sub CarregaProdutoCampo()
        Try
            txtcodigo.Text = ""
            lbldescricao.Text = ""
            lblpendente.Text = ""
            If lytViewProdutos.RowCount > 0 Then
                Dim row As DataRow = lytViewProdutos.GetFocusedDataRow
                If IsNothing(row) = False Then
                    txtcodigo.Text = row("Código").ToString
                    txtqtd.Text = "1"
                    ' lblpendente was cleared above, so it is numeric here only if assigning
                    ' txtcodigo.Text refreshed it through ConsultaProduto. Otherwise nothing
                    ' further happens.
                    If IsNumeric(lblpendente.Text) = True Then
                        ' The label text is converted and compared with 1. With exactly one
                        ' pending item, the item is recorded at once through GravaItem with
                        ' quantity 1. Any other count sends focus to the quantity box and points
                        ' FormTecladoVirtual at it.
                        If lblpendente.Text = 1 Then
                            GravaItem()
                        Else
                            FormTecladoVirtual = "MONTA COMBO QTD"
                            txtqtd.Focus()
                            txtqtd.Select()
                        End If
                    Else

                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a product card loads that product into the entry fields.
    ''' </summary>
    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        CarregaProdutoCampo()
    End Sub



    ''' <summary>
    ''' Keeps the quantity box either empty or numeric.
    ''' </summary>
    Private Sub txtqtd_EditValueChanged(sender As Object, e As EventArgs) Handles txtqtd.EditValueChanged
        If IsNumeric(txtqtd.Text) = False Then
            txtqtd.Text = ""
        End If
    End Sub
End Class
