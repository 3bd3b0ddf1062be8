' Builds a purchases report in grdViewCompras from the date, option and company filters, and
' saves, loads or deletes named favourite layouts for it. The focused row of grdViewRelatorios
' drives every routine: its "Comando" text picks the report type and grouping, and a "Status" of
' "Manual" marks a saved favourite whose title is its "Descrição". GerarRelatorio fills
' relatorio.Filtro, binds the result, groups and expands columns for that type, and then applies
' any saved layout. utilitarios and relatorio are created only when Nothing and are cleared after
' each completed or failed operation, so the next call starts with new instances. Errors from the
' inner Try blocks are shown to the user, while errors reaching the outer handler are only logged
' through MdErroGeral.GravaErroGeral.
Imports MisaLix.cls_enumeradores

Partial Public Class frm_relatorio_compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"

#End Region

#Region "Rotinas Públicas"

    ''' <summary>
    ''' Runs validation, filter setup, data binding, grouping, layout loading and sorting in that
    ''' order. The grouping code looks up columns by name, so it runs only after
    ''' CriaEstruturaRelatorioSelecionado and the binding of the report result.
    ''' </summary>
    Public Sub GerarRelatorio()

        Try

            txtTitulo.Focus()

            ' IsDate also rejects an empty or Nothing EditValue, so a cleared date editor stops
            ' here with a message before any state is changed.
            If Not IsDate(dtpinicial.EditValue) Then

                MsgBox("Data inicial inválida!", vbCritical, "Gw")
                Exit Sub
            End If

            If Not IsDate(dtpfinal.EditValue) Then

                MsgBox("Data final inválida!", vbCritical, "Gw")
                Exit Sub
            End If

            ' An empty report list ends the call without a message, as does having no focused row
            ' just below.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow()

            If IsNothing(row) Then Exit Sub

            ' The form stays disabled while the report is built; both the success path and the
            ' inner Catch enable it again.
            Me.Enabled = False

            'Para evitar que fique mudando a variável utilitarios de valor
            If IsNothing(utilitarios) Then

                utilitarios = New cls_utilitarios
            End If

            ' Because relatorio is set to Nothing at the end of every run, a new cls_rpt_compras
            ' and a new filter are normally created here on each call.
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_compras
            End If

            ' The progress bar opened here is closed at the end of the success path and also in
            ' the inner Catch.
            utilitarios.BarraProgressoInicializa(Me)

            relatorio.Filtro.DataInicial = CDate(dtpinicial.EditValue)
            relatorio.Filtro.DataFinal = CDate(dtpfinal.EditValue)

            relatorio.Filtro.Utilitarios = utilitarios
            ' The filter gets the company grid view itself, not a list of company keys, so the
            ' report reads the selection from that view.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas

            relatorio.Filtro.ComandoAgrupamento = row("Comando").ToString()
            ' Option index 0 means calculating by average; any other index gives False. CBool
            ' converts the Object that IIf returns.
            relatorio.Filtro.CalcularPelaMedia = CBool(IIf(optMedia.SelectedIndex = 0, True, False))
            relatorio.Filtro.SepararPorEmpresas = chkSepararPorEmpresas.Checked

            Try

                CriaEstruturaRelatorioSelecionado()

                ' The report's return value becomes the grid's data source, and the chart and
                ' grouping below are built from it.
                grdControlCompras.DataSource = relatorio.GerarRelatorio()

                MontaGrafico()

                grdViewCompras.OptionsView.ShowGroupPanel = False

                ' Sorting by "Total" happens only when the result has rows.
                If grdViewCompras.RowCount > 0 Then

                    grdViewCompras.Columns("Total").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                End If

                ' Each report type sets GroupIndex on fixed column names. With "Separar por
                ' empresas" checked, "Empresa" takes level 0 and the other levels move down by
                ' one. For example, "Compras por Fornecedor" becomes Empresa 0, Fantasia 1, Nº
                ' Nota 2 instead of Fantasia 0, Nº Nota 1. A command that matches no Case gets no
                ' grouping, and the group panel stays hidden from the line above.
                Select Case row("Comando").ToString()

                    Case "Compras por Fornecedor"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Fantasia").GroupIndex = 1
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 2

                        Else

                            grdViewCompras.Columns("Fantasia").GroupIndex = 0
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 1

                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        ' ExpandGroupLevel(0) opens only the outermost level, so the company
                        ' groups open when companies are separated and the supplier groups open
                        ' otherwise.
                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)

                        End If

                    ' Listing reports are grouped, and show the group panel, only when companies
                    ' are separated; otherwise they stay a flat list.
                    Case "Compras por Fornecedor Listagem"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.OptionsView.ShowGroupPanel = True
                        End If

                    Case "Compras por Fornecedor e Centro de Custo"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Plano1").GroupIndex = 1
                            grdViewCompras.Columns("Plano2").GroupIndex = 2
                            grdViewCompras.Columns("Plano3").GroupIndex = 3
                            grdViewCompras.Columns("Plano4").GroupIndex = 4

                        Else

                            grdViewCompras.Columns("Plano1").GroupIndex = 0
                            grdViewCompras.Columns("Plano2").GroupIndex = 1
                            grdViewCompras.Columns("Plano3").GroupIndex = 2
                            grdViewCompras.Columns("Plano4").GroupIndex = 3

                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        ' Three of the four or five levels are expanded. With companies separated
                        ' that is Empresa, Plano1 and Plano2; without them it is Plano1 to Plano3,
                        ' and Plano4 stays collapsed.
                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)
                            grdViewCompras.ExpandGroupLevel(1)
                            grdViewCompras.ExpandGroupLevel(2)

                        End If


                    Case "Compras por Fornecedor e Data de Compra"


                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Data Compra").GroupIndex = 1
                            grdViewCompras.Columns("Fantasia").GroupIndex = 2
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 3

                        Else

                            grdViewCompras.Columns("Data Compra").GroupIndex = 0
                            grdViewCompras.Columns("Fantasia").GroupIndex = 1
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 2

                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True


                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)
                            grdViewCompras.ExpandGroupLevel(1)

                        End If

                    Case "Compras por Fornecedor e Situação de Pagamento"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Fantasia").GroupIndex = 1
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 2

                        Else

                            grdViewCompras.Columns("Fantasia").GroupIndex = 0
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 1
                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)

                        End If

                    Case "Compras por Produto"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Descrição").GroupIndex = 1
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 2
                        Else

                            grdViewCompras.Columns("Descrição").GroupIndex = 0
                            grdViewCompras.Columns("Nº Nota").GroupIndex = 1
                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)

                        End If

                    Case "Compras por Produto Listagem"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.OptionsView.ShowGroupPanel = True
                        End If

                    Case "Compras por Produto e Centro de Custo"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Plano1").GroupIndex = 1
                            grdViewCompras.Columns("Plano2").GroupIndex = 2
                            grdViewCompras.Columns("Plano3").GroupIndex = 3
                            grdViewCompras.Columns("Plano4").GroupIndex = 4
                        Else

                            grdViewCompras.Columns("Plano1").GroupIndex = 0
                            grdViewCompras.Columns("Plano2").GroupIndex = 1
                            grdViewCompras.Columns("Plano3").GroupIndex = 2
                            grdViewCompras.Columns("Plano4").GroupIndex = 3
                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)
                            grdViewCompras.ExpandGroupLevel(1)
                            grdViewCompras.ExpandGroupLevel(2)

                        End If

                    ' This report type sets grouping but never expands any level.
                    Case "Compras por Produto e Data de Compra"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Data Compra").GroupIndex = 1
                        Else

                            grdViewCompras.Columns("Data Compra").GroupIndex = 0
                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True


                    Case "Análise de Média de Preço por Produto"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.OptionsView.ShowGroupPanel = True

                        End If

                    Case "Compras por Produto e Grupo e SubGrupo"

                        If chkSepararPorEmpresas.Checked = True Then

                            grdViewCompras.Columns("Empresa").GroupIndex = 0
                            grdViewCompras.Columns("Grupo").GroupIndex = 1
                            grdViewCompras.Columns("SubGrupo").GroupIndex = 2
                        Else

                            grdViewCompras.Columns("Grupo").GroupIndex = 0
                            grdViewCompras.Columns("SubGrupo").GroupIndex = 1
                        End If

                        grdViewCompras.OptionsView.ShowGroupPanel = True

                        If grdViewCompras.GroupCount > 0 And grdViewCompras.RowCount > 0 Then

                            grdViewCompras.ExpandGroupLevel(0)

                        End If

                End Select

                ' Detail expansion is applied after every report type, whether or not a Case
                ' matched.
                utilitarios.ExpandirDetaisGrid(grdViewCompras)

                ' A "Manual" row is a saved favourite. Its stored layout is loaded by its title,
                ' after the default grouping has been set, and then every group is expanded.
                If (row("Status").ToString() = "Manual") Then

                    'Faz a leitura do layout para tabela 
                    utilitarios.IdlojaCadastro = mdllicenca.Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.RELATORIO_COMPRAS, row("Descrição").ToString(), grdViewCompras)
                    grdViewCompras.ExpandAllGroups()
                End If

                ' The filter navigation pane is collapsed only after a run with no error.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

                grdViewCompras.BestFitColumns()

                utilitarios.BarraProgressoFecha()

                ' Ordenacao runs last, after the progress bar is closed.
                Ordenacao()

            Catch ex As Exception

                Me.Enabled = True

                utilitarios.BarraProgressoFecha()

                ' Clearing both fields on failure makes the next GerarRelatorio call create new
                ' instances, just as the success path does.
                relatorio = Nothing
                utilitarios = Nothing

                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub

            End Try

            Me.Enabled = True
            relatorio = Nothing
            utilitarios = Nothing

        Catch ex As Exception

            ' Errors that reach this handler are only logged: there is no message, and the form is
            ' not enabled again here.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Saves the current grid layout as a favourite named by txtTitulo, together with the focused
    ''' row's "Comando", so the favourite records which report type it came from.
    ''' </summary>
    Public Sub SalvaRelatorio()

        Try

            ' Trim makes a title of only spaces count as missing.
            If Trim(txtTitulo.Text) = "" Then

                MsgBox("Necessário informar o título do relatório,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            ' An empty report list exits without a message, unlike a list with rows but no focused
            ' row.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow()

            If IsNothing(row) Then

                MsgBox("Relatório não foi selecionado,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            If IsNothing(utilitarios) Then

                utilitarios = New cls_utilitarios
            End If

            utilitarios.IdlojaCadastro = mdllicenca.Idloja

            Try

                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.RELATORIO_COMPRAS, txtTitulo.Text, grdViewCompras, row("Comando").ToString())

            Catch ex As Exception
                ' On failure the title text stays and the report list is not reloaded, so the user
                ' can retry.
                utilitarios = Nothing

                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            utilitarios = Nothing

            ' The list is reloaded so the new favourite appears as a row before the title box is
            ' cleared.
            CarregaRelatorios()

            txtTitulo.Text = ""

            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the current report through ZeraRelatorio first, then fills the title from the newly
    ''' focused row. A favourite shows its own title, and a built-in report clears the title so that
    ''' saving needs a new name. With no rows or no focused row, the title is left as it was.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()

        Try

            ZeraRelatorio()

            'Carrega o título,se for relatório manual
            If grdViewRelatorios.RowCount > 0 Then

                Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow()

                If Not IsNothing(row) Then
                    If (row("Status").ToString() = "Manual") Then

                        txtTitulo.Text = row("Descrição").ToString()
                    Else

                        txtTitulo.Text = ""
                    End If
                End If
            End If

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Public Sub ExcluiRelatorioFavorito()

        Try

            If grdViewRelatorios.RowCount > 0 Then

                Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow()

                If Not IsNothing(row) Then
                    ' Only "Manual" rows can be deleted; built-in report rows are ignored without
                    ' any message.
                    If (row("Status").ToString() = "Manual") Then
                        ' vbDefaultButton2 makes "No" the default button, so pressing Enter does
                        ' not delete.
                        If MsgBox("Você confirma a exclusão deste relatório?", vbYesNo + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then

                            If IsNothing(utilitarios) Then

                                utilitarios = New cls_utilitarios
                            End If

                            utilitarios.IdlojaCadastro = mdllicenca.Idloja

                            Try

                                ' The favourite is found by its title, the row's "Descrição",
                                ' within the purchases report area.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.RELATORIO_COMPRAS, row("Descrição").ToString())

                                ' The list is reloaded before the success message so the deleted
                                ' row is already gone when the message appears.
                                CarregaRelatorios()

                                MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")

                                utilitarios = Nothing

                            Catch ex As Exception

                                utilitarios = Nothing
                                MsgBox(ex.Message, vbCritical, "Gw")
                                Exit Sub
                            End Try

                        End If
                    End If
                End If
            End If
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

#End Region

End Class
