' Stands in for GwUtilitarios.Funcoes.CriaColunaGridGeral of the maker's library: adds one column to a grid view, with
' its caption, format, summary and options; the call that clears the grid also sets the view's options.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace GwUtilitarios

    Partial Public Class Funcoes

        Public Sub CriaColunaGridGeral(GridViewEntrada As GridView, GridControlEntrada As GridControl, LimparColuna As Boolean, NomeColuna As String,
                                       TextoVisualizacao As String, TipoColuna As FormatType, HabilitarEdicao As Boolean, HabilitarProcura As Boolean,
                                       StrFormatacao As String, HabilitarCampoSoma As Boolean, Optional ColunaVisivel As Boolean = True,
                                       Optional OrdenarColuna As Boolean = True, Optional CriaCampoMemo As Boolean = False, Optional TamanhoCampo As String = "",
                                       Optional PermitirMoverColuna As Boolean = True, Optional HabilitaTag As Double = 0, Optional ExibirGroupPainel As Boolean = True,
                                       Optional ExibirFootPanel As Boolean = False, Optional HabilitaSomaCustomizada As Boolean = False,
                                       Optional HabilitarFiltroNaGrid As Boolean = False, Optional LarguraAutomatica As Boolean = True,
                                       Optional FiltroColunaCheck As Boolean = True, Optional PermitirMenuColuna As Boolean = False,
                                       Optional PermitirMenuFooter As Boolean = False, Optional PermitirMenuGrupo As Boolean = False,
                                       Optional DestacarLinha As Boolean = False, Optional ShowDetailButtons As Boolean = True, Optional OptionsDetail As Boolean = True,
                                       Optional ExibirIndicador As Boolean = True, Optional ShowColumnHeaders As Boolean = True,
                                       Optional GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded,
                                       Optional TipoCalculo As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.Sum,
                                       Optional AlterarFonteGridImpressao As Boolean = False, Optional PermitirAgrupar As Boolean = True,
                                       Optional LarguraColuna As Integer = 0, Optional ColunaFixa As Boolean = False)
            Try
                ' Clearing drops the data source and every column, so the first column of a grid is added with LimparColuna.
                If LimparColuna Then
                    GridControlEntrada.DataSource = Nothing
                    GridViewEntrada.Columns.Clear()
                End If

                Dim campo As GridColumn = GridViewEntrada.Columns.AddField(NomeColuna)
                campo.Caption = If(TextoVisualizacao = "", NomeColuna, TextoVisualizacao)
                campo.VisibleIndex = GridViewEntrada.Columns.Count
                campo.Visible = ColunaVisivel
                If TipoColuna <> FormatType.None Then campo.DisplayFormat.FormatType = TipoColuna
                If StrFormatacao <> "" Then campo.DisplayFormat.FormatString = StrFormatacao
                campo.OptionsColumn.AllowSort = If(OrdenarColuna, DefaultBoolean.True, DefaultBoolean.False)
                campo.OptionsColumn.AllowGroup = If(PermitirAgrupar, DefaultBoolean.True, DefaultBoolean.False)
                campo.OptionsColumn.AllowMove = PermitirMoverColuna
                campo.OptionsColumn.AllowEdit = HabilitarEdicao
                campo.OptionsFilter.AllowFilter = HabilitarProcura
                campo.OptionsFilter.AutoFilterCondition = AutoFilterCondition.Contains
                If FiltroColunaCheck Then campo.OptionsFilter.FilterPopupMode = FilterPopupMode.CheckedList
                If ColunaFixa Then campo.Fixed = FixedStyle.Left

                If CriaCampoMemo Then
                    campo.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                    GridViewEntrada.OptionsView.RowAutoHeight = True
                End If

                ' A custom summary takes the place of the plain one; both also go to the column's group footer.
                If HabilitarCampoSoma OrElse HabilitaSomaCustomizada Then
                    Dim tipo = If(HabilitaSomaCustomizada, DevExpress.Data.SummaryItemType.Custom, TipoCalculo)
                    campo.SummaryItem.SetSummary(tipo, StrFormatacao)
                    GridViewEntrada.GroupSummary.Add(New GridGroupSummaryItem With {.FieldName = NomeColuna, .SummaryType = tipo, .DisplayFormat = StrFormatacao, .ShowInGroupColumnFooter = campo})
                End If

                If IsNumeric(TamanhoCampo) Then campo.Width = CInt(TamanhoCampo)
                If LarguraColuna > 0 Then campo.Width = LarguraColuna
                If HabilitaTag > 0 Then campo.Tag = HabilitaTag

                If LimparColuna Then
                    With GridViewEntrada
                        .OptionsView.EnableAppearanceEvenRow = DestacarLinha
                        .OptionsView.ShowGroupPanel = ExibirGroupPainel
                        .OptionsView.ShowFooter = ExibirFootPanel
                        .OptionsView.ShowAutoFilterRow = HabilitarFiltroNaGrid
                        .OptionsView.ColumnAutoWidth = LarguraAutomatica
                        .OptionsView.ShowDetailButtons = ShowDetailButtons
                        .OptionsView.ShowIndicator = ExibirIndicador
                        .OptionsView.ShowColumnHeaders = ShowColumnHeaders
                        .OptionsView.GroupFooterShowMode = GroupFooterShowMode
                        .OptionsFilter.AllowMultiSelectInCheckedFilterPopup = FiltroColunaCheck
                        .OptionsMenu.EnableColumnMenu = PermitirMenuColuna
                        .OptionsMenu.EnableFooterMenu = PermitirMenuFooter
                        .OptionsMenu.EnableGroupPanelMenu = PermitirMenuGrupo
                        .OptionsDetail.ShowDetailTabs = OptionsDetail
                        ' Printing keeps the row font's family at 7 points, headers in bold, on white.
                        If AlterarFonteGridImpressao Then
                            .OptionsPrint.ExpandAllGroups = False
                            .OptionsPrint.PrintDetails = True
                            .OptionsPrint.UsePrintStyles = True
                            .AppearancePrint.Row.Font = New Font(.Appearance.Row.Font.Name, 7, FontStyle.Regular)
                            .AppearancePrint.HeaderPanel.Font = New Font(.Appearance.Row.Font.Name, 7, FontStyle.Bold)
                            .AppearancePrint.GroupFooter.BackColor = Color.White
                            .AppearancePrint.HeaderPanel.BackColor = Color.White
                            .AppearancePrint.FooterPanel.BackColor = Color.White
                        End If
                    End With
                End If
            Catch ex As Exception
                GravaErroGeral(ex, ModuloSistema.Geral, False)
            End Try
        End Sub

    End Class

End Namespace
