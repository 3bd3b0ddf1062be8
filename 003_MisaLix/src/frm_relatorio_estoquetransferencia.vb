' Windows form that reports stock transfers between companies over a date range. The user ticks
' companies in grdViewEmpresa, focuses one of eight report options in grdViewParametrosOpcoes and
' runs GerarRelatorio. GerarRelatorio validates the input, has cls_relatorio_transferencia_estoque
' fill grdControlTransferencias, then shows, hides and groups columns according to the option text
' and the chkseparar check box. Imprimir either prints the grid as laid out or hands the same
' inputs to the report class, depending on the focused option's Agrupada flag or the flag
' remembered from the last generation. The Load handler builds the columns of the three grids and
' fills the company and option lists, and the toolbar, keyboard and grid events call these same
' public methods.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports DevExpress.XtraMaskedEdit
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Runtime.InteropServices.Marshal

Public Class frm_relatorio_estoquetransferencia
    Private gv1 As GridView = New GridView(grdControlTransferencias)
    ''' <summary>
    ''' Helper used for the progress bar and the company selection. It is created on demand, and
    ''' CarregaListaEmpresas and CarregaListaParametros reset it to Nothing, so GerarRelatorio and
    ''' Imprimir create a new one when they find it empty.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Report loader kept between runs; GerarRelatorio or Imprimir creates it on first use and
    ''' gives it the helper as its progress bar before each call.
    ''' </summary>
    Dim rptTransferenciaEstoque As cls_relatorio_transferencia_estoque
    ''' <summary>
    ''' Print mode remembered from the last GerarRelatorio that reached its end: 1 when the option
    ''' it ran with had Agrupada = 1, otherwise 0. Imprimir prints the grid directly when either
    ''' this value or the currently focused option says 1.
    ''' </summary>
    Dim ParametroRelatorioImpressao As Integer = 0

    ''' <summary>
    ''' Runs the report. It checks both dates and their order, counts the ticked companies, loads
    ''' rows through the report class, then applies a column layout chosen from the focused option's
    ''' description and chkseparar. A failed check shows a message and stops before the result grid
    ''' is touched.
    ''' </summary>
    Public Sub GerarRelatorio()
        Try
            ' IsDate on the editor text rejects an empty or partial entry before the implicit Date
            ' conversion below could throw.
            If IsDate(dtpinicial.Text) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End If

            ' The implicit Text-to-Date conversion relies on both IsDate checks above having
            ' passed; a start later than the end then cancels in the next check.
            Dim dataInicial As Date = dtpinicial.Text
            Dim dataFinal As Date = dtpfinal.Text

            If dataInicial > dataFinal Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            dtpinicial.Focus()

            Dim selectinformacao As Double

            ' Counts the ticked companies. The Check column editor stores "1" for ticked and "0"
            ' for unticked, so the string comparison matches ticked rows. SelectRow also
            ' highlights each row as the loop visits it. Example: rows with Check 1, 0, 1 give
            ' selectinformacao = 2.
            For i = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    selectinformacao = selectinformacao + 1
                End If
            Next

            ' At least one ticked company is required. The same count is reused below to decide
            ' whether to group and show by Loja.
            If selectinformacao <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            ' The form stays disabled while loading; the inner catch and the normal ending
            ' re-enable it.
            Me.Enabled = False
            ' Dropping the old data and rebuilding the columns resets any visibility, grouping and
            ' VisibleIndex left by a previous run. This matters because the layout code below only
            ' sets the columns relevant to the chosen option.
            grdControlTransferencias.DataSource = Nothing
            Call CriaEstruturaGridTransferencia()


            ' The helpers are created lazily because CarregaListaEmpresas and
            ' CarregaListaParametros leave utilitarios as Nothing.
            If VB.IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            If VB.IsNothing(rptTransferenciaEstoque) Then
                rptTransferenciaEstoque = New cls_relatorio_transferencia_estoque
            End If

            utilitarios.BarraProgressoInicializa(Me)

            ' Reads the focused option's Agrupada value; its text "1" or "0" converts implicitly
            ' to True or False. It stays False when the option grid is empty or has no focused
            ' row.
            Dim Agrupada As Boolean = False
            If grdViewParametrosOpcoes.RowCount > 0 Then
                Dim contas As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow
                If Not VB.IsNothing(contas) Then
                    Agrupada = contas("Agrupada").ToString
                End If
            End If

            Try
                ' The selected companies are registered on the helper first. The helper is then
                ' passed to the report class as its progress bar, and the list is loaded with the
                ' separate flag, option text, unit type, both date texts and Agrupada.
                utilitarios.CarregaEmpresasSelecionadas(grdViewEmpresa)
                rptTransferenciaEstoque.UtilitariosBarra = utilitarios
                grdControlTransferencias.DataSource = rptTransferenciaEstoque.CarregaListaTranferencia(chkseparar.Checked, VerificaParametroOpcao(), VerificaUnidade(), grdViewEmpresa, dtpinicial.Text, dtpfinal.Text, 0, 0, Nothing, Agrupada)

            Catch ex As Exception
                ' A load failure shows the message, closes the progress bar and re-enables the
                ' form, leaving the result grid with its freshly built columns and no data.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                utilitarios.BarraProgressoFecha()
                Me.Enabled = True
                Exit Sub
            End Try

            ' The layout starts from no grouping with Loja hidden. The group panel is shown so the
            ' user can drag in further groupings.
            grdViewTransferencias.ClearGrouping()
            grdViewTransferencias.Columns("Loja").Visible() = False
            grdViewTransferencias.OptionsView.ShowGroupPanel = True

            ' With more than one company ticked, Loja becomes the outermost group (index 0), so
            ' every grouping set below nests inside each company. For example, two ticked
            ' companies give two top-level groups.
            If selectinformacao > 1 Then
                grdViewTransferencias.Columns("Loja").GroupIndex = 0
                grdViewTransferencias.Columns("Loja").Visible() = True
            End If


            ' The option description drives every layout decision below, so these literals must
            ' match the Descrição values built in CarregaListaParametros character for character.
            Dim texto = VerificaParametroOpcao()

            'mantem o que já foi agrupado por empresa
            If chkseparar.Checked = True Then
                ' Separate by company, saida side. Among the eight loaded options, the compra and
                ' venda detalhado saidas and the compra agrupado saida enter this branch.
                If texto = "Saidas em unidade de compra detalhado" Or texto = "Saidas em unidade de venda detalhado" Or texto = "Saidas em unidade de compra agrupado" Or texto = "Saidas em unidade de venda detalhado agrupado" Then

                    ' Detalhado saidas show the route, group and quantity columns. Group levels 1
                    ' to 5 run from the outgoing company and stock to the incoming ones.
                    If texto = "Saidas em unidade de compra detalhado" Or texto = "Saidas em unidade de venda detalhado" Then
                        grdViewTransferencias.Columns("Nº Transferência").Visible = True
                        grdViewTransferencias.Columns("Empresa Saida").Visible = True
                        grdViewTransferencias.Columns("Estoque Saida").Visible = True
                        grdViewTransferencias.Columns("Empresa Entrada").Visible = True
                        grdViewTransferencias.Columns("Estoque Entrada").Visible = True


                        grdViewTransferencias.Columns("Nº Transferência").GroupIndex = 1
                        grdViewTransferencias.Columns("Empresa Saida").GroupIndex = 2
                        grdViewTransferencias.Columns("Estoque Saida").GroupIndex = 3
                        grdViewTransferencias.Columns("Empresa Entrada").GroupIndex = 4
                        grdViewTransferencias.Columns("Estoque Entrada").GroupIndex = 5

                        grdViewTransferencias.Columns("Grupo").Visible = True
                        grdViewTransferencias.Columns("SubGrupo").Visible = True

                        grdViewTransferencias.Columns("Qtd. Transferida").Visible = True

                        grdViewTransferencias.Columns("Data Operação").Visible = True

                        grdViewTransferencias.Columns("Observação").Visible = True

                        grdViewTransferencias.Columns("Loja").Visible = selectinformacao > 1

                    Else
                        ' Among the loaded options, only "Saidas em unidade de compra agrupado"
                        ' reaches here. The transfer and route columns are hidden and rows are
                        ' grouped by Grupo, then SubGrupo, giving category groups instead of
                        ' per-transfer detail.
                        grdViewTransferencias.Columns("Grupo").GroupIndex = 1
                        grdViewTransferencias.Columns("SubGrupo").GroupIndex = 2
                        grdViewTransferencias.Columns("Nº Transferência").Visible = False
                        grdViewTransferencias.Columns("Empresa Saida").Visible = False
                        grdViewTransferencias.Columns("Estoque Saida").Visible = False
                        grdViewTransferencias.Columns("Empresa Entrada").Visible = False
                        grdViewTransferencias.Columns("Estoque Entrada").Visible = False

                        grdViewTransferencias.Columns("V.Unitário").Visible = False

                        grdViewTransferencias.Columns("Data Operação").Visible = False

                        grdViewTransferencias.Columns("Observação").Visible = False

                        grdViewTransferencias.Columns("Loja").Visible = False

                    End If

                ElseIf texto = "Entradas em unidade de compra detalhado" Or texto = "Entradas em unidade de venda detalhado" Then

                    ' Entrada detalhado options use the same five levels, but with the incoming
                    ' company and stock before the outgoing ones, mirroring the saida order above.
                    grdViewTransferencias.Columns("Nº Transferência").Visible = True
                    grdViewTransferencias.Columns("Empresa Saida").Visible = True
                    grdViewTransferencias.Columns("Estoque Saida").Visible = True
                    grdViewTransferencias.Columns("Empresa Entrada").Visible = True
                    grdViewTransferencias.Columns("Estoque Entrada").Visible = True


                    grdViewTransferencias.Columns("Nº Transferência").GroupIndex = 1
                    grdViewTransferencias.Columns("Empresa Entrada").GroupIndex = 2
                    grdViewTransferencias.Columns("Estoque Entrada").GroupIndex = 3
                    grdViewTransferencias.Columns("Empresa Saida").GroupIndex = 4
                    grdViewTransferencias.Columns("Estoque Saida").GroupIndex = 5

                    ' Only the venda detalhado entrada shows the unit value, placed at visible
                    ' position 5, the sixth visible column counting from 0.
                    If texto = "Entradas em unidade de venda detalhado" Then
                        grdViewTransferencias.Columns("V.Unitário").Visible = True
                        grdViewTransferencias.Columns("V.Unitário").VisibleIndex = 5
                    End If

                    grdViewTransferencias.Columns("Grupo").Visible = True
                    grdViewTransferencias.Columns("SubGrupo").Visible = True

                    grdViewTransferencias.Columns("Data Operação").Visible = True

                    grdViewTransferencias.Columns("Observação").Visible = True

                    grdViewTransferencias.Columns("Loja").Visible = selectinformacao > 1

                Else
                    ' The three loaded options not matched above land here; all are agrupado
                    ' (Saidas venda, Entradas compra, Entradas venda). They get the same
                    ' Grupo/SubGrupo grouping, with the transfer, route, date, note and Loja
                    ' columns hidden.
                    grdViewTransferencias.Columns("Grupo").GroupIndex = 1
                    grdViewTransferencias.Columns("SubGrupo").GroupIndex = 2
                    grdViewTransferencias.Columns("Nº Transferência").Visible = False
                    grdViewTransferencias.Columns("Empresa Saida").Visible = False
                    grdViewTransferencias.Columns("Estoque Saida").Visible = False
                    grdViewTransferencias.Columns("Empresa Entrada").Visible = False
                    grdViewTransferencias.Columns("Estoque Entrada").Visible = False

                    grdViewTransferencias.Columns("Data Operação").Visible = False

                    grdViewTransferencias.Columns("Observação").Visible = False

                    grdViewTransferencias.Columns("Loja").Visible = False


                End If
                'não separar por empresa
            Else

                ' Without separating by company, the company columns are hidden and only the
                ' stocks are grouped under the transfer number. Saidas order the outgoing stock
                ' before the incoming one; entradas use the reverse order.
                grdViewTransferencias.Columns("Empresa Entrada").Visible = False
                grdViewTransferencias.Columns("Empresa Saida").Visible = False

                If texto = "Saidas em unidade de compra detalhado" Or texto = "Saidas em unidade de compra agrupado" Or texto = "Saidas em unidade de venda detalhado" Or texto = "Saidas em unidade de venda agrupado" Then
                    grdViewTransferencias.Columns("Nº Transferência").GroupIndex = 1
                    grdViewTransferencias.Columns("Estoque Saida").GroupIndex = 2
                    grdViewTransferencias.Columns("Estoque Entrada").GroupIndex = 3
                Else
                    grdViewTransferencias.Columns("Nº Transferência").GroupIndex = 1
                    grdViewTransferencias.Columns("Estoque Entrada").GroupIndex = 2
                    grdViewTransferencias.Columns("Estoque Saida").GroupIndex = 3
                    ' Venda entradas, detalhado or agrupado, show the unit value at visible
                    ' position 5, as in the separated layout.
                    If texto = "Entradas em unidade de venda detalhado" Or texto = "Entradas em unidade de venda agrupado" Then
                        grdViewTransferencias.Columns("V.Unitário").Visible = True
                        grdViewTransferencias.Columns("V.Unitário").VisibleIndex = 5
                    End If

                End If

            End If


            ' Stores the print mode for Imprimir. The text "1" compared with the number 1 is
            ' converted to a number, so the test is True only for agrupado options.
            Dim select2 As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow
            If VB.IsNothing(select2) Then Exit Sub
            If select2("Agrupada").ToString = 1 Then
                ParametroRelatorioImpressao = 1
            Else
                ParametroRelatorioImpressao = 0
            End If

            ' Closing the bar, expanding all groups and collapsing the navigation pane leave the
            ' result fully in view before the form is re-enabled.
            utilitarios.BarraProgressoFecha()
            Call Expandir()
            NavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
            Me.Enabled = True
        Catch ex As Exception
            ' Unexpected errors re-enable the form and log the message through GravaErroGeral.
            Me.Enabled = True
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the current result. It needs rows and a focused option. Agrupado prints the grid as
    ''' laid out; other options go through the report class with the same inputs that produced the
    ''' grid.
    ''' </summary>
    Public Sub Imprimir()
        Try
            ' Clicking the option grid clears the data, so an empty grid here means there is no
            ' result for the current option and nothing is printed.
            If grdViewTransferencias.RowCount <= 0 Then Exit Sub


            Dim select2 As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow
            If VB.IsNothing(select2) Then Exit Sub


            ' Grid printing is chosen when either the focused option or the last generated option
            ' has Agrupada 1; "1" = 1 compares numerically after conversion.
            If select2("Agrupada").ToString = 1 Or ParametroRelatorioImpressao = 1 Then

                ' An 8-point regular font in the grid's row font family is applied to the rows,
                ' group footers and footer panel of the printout, with white footer backgrounds.
                Dim FontAppearance As New Font(grdViewTransferencias.Appearance.Row.Font.Name, 8, FontStyle.Regular)

                ' ExpandAllGroups = False makes the printout follow the groups' current expanded
                ' or collapsed state instead of expanding them all. UsePrintStyles makes the
                ' AppearancePrint settings below take effect.
                grdViewTransferencias.OptionsPrint.ExpandAllGroups = False
                grdViewTransferencias.OptionsPrint.PrintDetails = True
                grdViewTransferencias.OptionsPrint.UsePrintStyles = True

                grdViewTransferencias.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewTransferencias.AppearancePrint.GroupFooter.Font = FontAppearance
                grdViewTransferencias.AppearancePrint.FooterPanel.Font = FontAppearance
                grdViewTransferencias.AppearancePrint.Row.Font = FontAppearance
                grdViewTransferencias.AppearancePrint.FooterPanel.BackColor = Color.White

                ' totais stays empty, so the subtitle ends with the period line followed by a bare
                ' line break.
                Dim totais As String = ""

                ' The option description is passed first and the period built from the two date
                ' editors' values second; the company grid goes along with the remaining fixed
                ' arguments.
                FormataImpressaoRelatorio(grdControlTransferencias, select2("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue & vbCrLf & totais, True, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)


            Else
                If grdViewTransferencias.RowCount > 0 Then
                    If VB.IsNothing(rptTransferenciaEstoque) Then
                        rptTransferenciaEstoque = New cls_relatorio_transferencia_estoque
                    End If

                    Dim aux_pesquisa As Boolean

                    If VB.IsNothing(utilitarios) Then
                        utilitarios = New cls_utilitarios
                    End If

                    ' aux_pesquisa is True when the grid has an active filter (non-empty filter
                    ' panel text), so the report class can tell whether the user narrowed the
                    ' rows.
                    aux_pesquisa = IIf(Not grdViewTransferencias.FilterPanelText = "", True, False)

                    ' The helper is initialised as the progress bar and handed to the report class
                    ' before printing, and closed after the call returns.
                    utilitarios.BarraProgressoInicializa(Me)
                    rptTransferenciaEstoque.UtilitariosBarra = utilitarios


                    ' Passes the same company grid, date texts, separate flag, option text and
                    ' unit type used by GerarRelatorio, plus the filter flag, the result view, the
                    ' saida/entrada flag and the option description.
                    rptTransferenciaEstoque.ImprimirRelatorioTransferencia(grdViewEmpresa, dtpinicial.Text, dtpfinal.Text, chkseparar.Checked, aux_pesquisa, grdViewTransferencias, VerificaParametroOpcao(), VerificaUnidade(), VerificaSaidaEntrada(), select2("Descrição").ToString)
                    utilitarios.BarraProgressoFecha()
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Print errors are logged with the error number and description; the progress bar is
            ' not reached by this path.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens every group level of the result grid, including the nested Loja and route groups;
    ''' GerarRelatorio calls it after each run.
    ''' </summary>
    Public Sub Expandir()
        Call grdViewTransferencias.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Collapses every group level, leaving only the outermost group rows visible.
    ''' </summary>
    Public Sub Contrair()
        Call grdViewTransferencias.CollapseAllGroups()
    End Sub
    ''' <summary>
    ''' Closes the form, asking first only when a result is on screen. DefaultButton2 makes No the
    ''' default, so pressing Enter keeps the form open.
    ''' </summary>
    Public Sub Voltar()
        Try
            If grdViewTransferencias.RowCount > 0 Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the columns of the company and option grids, then the result grid. The company grid
    ''' gets a Check column whose editor stores "1"/"0", which is what GerarRelatorio counts.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Dim Fisica As RepositoryItemCheckEdit


        Try


            Call CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, True, "Código", FormatType.Numeric, _
                            False, True, "", False, True, True, True, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Nome Fantasia", FormatType.None, _
                           False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", FormatType.Numeric, _
                            True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fisica's checked and unchecked values are strings, so cell values are compared with
            ' "1" rather than True; the grayed state maps to an empty string.
            Fisica = New RepositoryItemCheckEdit
            Fisica.ValueChecked = "1"
            Fisica.ValueUnchecked = "0"
            Fisica.ValueGrayed = ""
            grdViewEmpresa.Columns("Check").ColumnEdit = Fisica
            ' VisibleIndex 0 puts the tick box in the first column.
            grdViewEmpresa.Columns("Check").VisibleIndex = 0

            ' Auto width is turned off so BestFitColumns sizes each column to its content instead
            ' of squeezing all columns into the grid width.
            grdViewEmpresa.OptionsView.ColumnAutoWidth = False
            grdViewEmpresa.OptionsView.RowAutoHeight = True
            grdViewEmpresa.BestFitColumns()

            ' The option grid gets Descrição, Tipo Unidade and Tipo Saída/Entrada columns;
            ' Agrupada is read from the focused DataRow rather than through a column.
            Call CriaColunaGridGeral(grdViewParametrosOpcoes, grdControlParametrosOpcoes, True, "Descrição", FormatType.None, _
                          False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            Call CriaColunaGridGeral(grdViewParametrosOpcoes, grdControlParametrosOpcoes, False, "Tipo Unidade", FormatType.None, _
                       False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewParametrosOpcoes, grdControlParametrosOpcoes, False, "Tipo Saída/Entrada", FormatType.None, _
                        False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            grdViewParametrosOpcoes.BestFitColumns()
            ' The result grid is built at load time here and rebuilt at each GerarRelatorio run.
            Call CriaEstruturaGridTransferencia()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recreates the result grid's columns from scratch; clearing first keeps repeated calls from
    ''' adding duplicates. GerarRelatorio addresses these columns by the same strings, so renaming
    ''' one here must be matched there.
    ''' </summary>
    Public Sub CriaEstruturaGridTransferencia()

        Try
            grdViewTransferencias.Columns.Clear()


            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, True, "Nº Transferência", FormatType.None, _
                       False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Empresa Saida", FormatType.None, _
                     False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Empresa Entrada", FormatType.None, _
                            False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Estoque Saida", FormatType.None, _
             False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Estoque Entrada", FormatType.None, _
                            False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Código", FormatType.None, _
             False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Descrição", FormatType.None, _
                       False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Grupo", FormatType.None, _
                       False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "SubGrupo", FormatType.None, _
             False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Money columns use the {0:c2} format and Fator uses {0:n2}, both with two decimals.
            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Preço Compra", FormatType.Numeric, _
                                False, True, "{0:c2}", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Fator", FormatType.Numeric, _
                                False, True, "{0:n2}", False, False, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "V.Unitário", FormatType.Numeric, _
                     False, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Qtd. Est. Ant.", FormatType.Numeric, _
                             False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Qtd. Transferida", FormatType.Numeric, _
                                 False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Qtd. Est. Atual", FormatType.Numeric, _
                             False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Und.", FormatType.None, _
               False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Total", FormatType.Numeric, _
                              False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Data Transfêrencia", FormatType.DateTime, _
                        False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Data Operação", CType(-1, FormatType), _
                       False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Observação", FormatType.None, _
                        False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Operador", FormatType.None, _
              False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Loja is created like the others; GerarRelatorio decides per run whether it is shown
            ' and grouped.
            Call CriaColunaGridGeral(grdViewTransferencias, grdControlTransferencias, False, "Loja", FormatType.None, _
                       False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the company list from the helper and then discards the helper, so the next user of
    ''' utilitarios creates a new instance.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            grdControlEmpresa.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)

            grdViewEmpresa.BestFitColumns()
            utilitarios = Nothing
        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the option grid from a fixed in-memory table of eight rows, one for each combination
    ''' of saida/entrada, compra/venda and detalhado/agrupado.
    ''' </summary>
    Public Sub CarregaListaParametros()
        Try
            grdControlParametrosOpcoes.DataSource = Nothing
            Dim dt As New DataTable
            ' Column values as used elsewhere: Tipo Unidade is 0 for compra and 1 for venda, Tipo
            ' Saída/Entrada is True for saidas, and Agrupada is 1 for agrupado. GerarRelatorio
            ' matches the descriptions word for word.
            dt.Columns.Add("Descrição", GetType(System.String))
            dt.Columns.Add("Tipo Unidade", GetType(System.Int32))
            dt.Columns.Add("Tipo Saída/Entrada", GetType(Boolean))
            dt.Columns.Add("Agrupada", GetType(System.Int32))


            dt.Rows.Add("Saidas em unidade de compra detalhado", 0, True, 0)
            dt.Rows.Add("Saidas em unidade de compra agrupado", 0, True, 1)
            dt.Rows.Add("Saidas em unidade de venda detalhado", 1, True, 0)
            dt.Rows.Add("Saidas em unidade de venda agrupado", 1, True, 1)

            dt.Rows.Add("Entradas em unidade de compra detalhado", 0, False, 0)
            dt.Rows.Add("Entradas em unidade de compra agrupado", 0, False, 1)
            dt.Rows.Add("Entradas em unidade de venda detalhado", 1, False, 0)
            dt.Rows.Add("Entradas em unidade de venda agrupado", 1, False, 1)

            grdControlParametrosOpcoes.DataSource = dt
            grdViewParametrosOpcoes.BestFitColumns()
            utilitarios = Nothing

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the column customization window so the user can bring back columns that the layout
    ''' hid.
    ''' </summary>
    Private Sub Campos()
        Try
            grdViewTransferencias.ColumnsCustomization()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the focused option's description. It returns Nothing when the option grid has no
    ''' rows, has no focused row, or an error occurs. GerarRelatorio and Imprimir pass the result to
    ''' the report class and compare it against literal option names.
    ''' </summary>
    Function VerificaParametroOpcao() As String
        Try

            Dim texto As String

            If grdViewParametrosOpcoes.RowCount > 0 Then
                Dim contas As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow

                If Not VB.IsNothing(contas) Then
                    texto = contas("Descrição").ToString
                End If
            End If

            Return texto
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the focused option's Tipo Unidade through a text-to-Integer conversion. With no
    ''' focused option it returns 0, the same value as compra.
    ''' </summary>
    Function VerificaUnidade() As Integer
        Try
            Dim unidade As Integer

            If grdViewParametrosOpcoes.RowCount > 0 Then
                Dim contas As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow
                If Not VB.IsNothing(contas) Then
                    unidade = contas("Tipo Unidade").ToString
                End If
            End If

            Return unidade
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns True for saida options and False for entrada ones, converting the stored
    ''' "True"/"False" text back to Boolean. With no focused option the result is False.
    ''' </summary>
    Function VerificaSaidaEntrada() As Boolean
        Try
            Dim texto As Boolean

            If grdViewParametrosOpcoes.RowCount > 0 Then
                Dim contas As DataRow = grdViewParametrosOpcoes.GetFocusedDataRow
                If Not VB.IsNothing(contas) Then
                    texto = contas("Tipo Saída/Entrada").ToString
                    Return texto
                End If
            End If

            texto = False

            Return texto
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Escape goes through Voltar's confirmation, and F5 reruns the report with the current
    ''' selections.
    ''' </summary>
    Private Sub frm_relatorio_estoquetransferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Call Voltar()
        If e.KeyCode = Keys.F5 Then Call GerarRelatorio()
    End Sub
    ''' <summary>
    ''' Both date editors start at the current date and time. The grids are structured before the
    ''' company and option lists are bound.
    ''' </summary>
    Private Sub frm_relatorio_estoquetransferencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            dtpinicial.DateTime = System.DateTime.Now
            dtpfinal.DateTime = System.DateTime.Now
            Call CriaEstruturaGrid()
            Call CarregaListaEmpresas()
            Call CarregaListaParametros()


        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar buttons only forward to the public methods, so keyboard, button and double-click
    ''' paths share the same validation.
    ''' </summary>
    Private Sub btnGerar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        Call GerarRelatorio()
    End Sub
    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Call Imprimir()
    End Sub
    Private Sub btnExpandir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Call Expandir()
    End Sub
    Private Sub btnContrair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Call Contrair()
    End Sub
    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Voltar()
    End Sub
    ''' <summary>
    ''' Double-clicking an option runs the report with that option focused.
    ''' </summary>
    Private Sub grdControlParametrosOpcoes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlParametrosOpcoes.DoubleClick
        Call GerarRelatorio()
    End Sub
    Private Sub btnCampos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        Call Campos()
    End Sub
    ''' <summary>
    ''' A single click clears the previous result, so it cannot be printed under a newly focused
    ''' option; Imprimir exits on an empty grid.
    ''' </summary>
    Private Sub grdControlParametrosOpcoes_Click(sender As Object, e As EventArgs) Handles grdControlParametrosOpcoes.Click
        grdControlTransferencias.DataSource = Nothing
    End Sub


End Class
