' A report form for purchase/sale units. The user ticks one or more companies in a checkbox grid
' and picks a status in a combo. On generate, the report class receives a status code and an
' OR-joined idloja filter, and its result is bound to a second grid grouped by tipo_qtd. Load must
' run first: it creates the company grid's columns, binds the company list, attaches the check
' editor whose "1"/"0" values both loops read, and fills the combo. Changing the combo clears the
' result grid, so it never shows rows from an earlier status choice.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports System.ComponentModel

Public Class frm_relatorio_undCompraVenda

#Region "Instanciando Classes"

    ''' <summary>
    ''' Kept for the life of the form, so the filter properties set on each generation stay on this
    ''' one instance between calls.
    ''' </summary>
    Dim relatorioUnidadeVenda As cls_relatorio_unidade_venda = New cls_relatorio_unidade_venda
    Dim utilitarios As cls_utilitarios = New cls_utilitarios
#End Region

 
#Region "Voltar"
    Private Sub VoltaTela()
        Me.Close()
    End Sub

#End Region

#Region "Carrega Unidade de Compra/Venda"

    Private Sub CarregaUndCompraVenda()

        Try

            'Atualiza Grid
            grdControlUnidadeVenda.DataSource = Nothing

            ' Lets the form repaint the emptied grid before the loops and the query run.
            My.Application.DoEvents()

            grdControlUnidadeVenda.Focus()

            '--------------------------------------------------------------

            'verificando se foi selecionado pelo menos uma empresa

            Dim conta As Double = 0

            ' Counts ticked companies by comparing the Check cell with "1", the value the check
            ' editor set up in Load writes; SelectRow also selects every row as a side effect.
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    conta = conta + 1
                End If
            Next

            ' This exit comes before the form is disabled and the loading item is shown, so
            ' nothing needs restoring here.
            If conta <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            '-----------------------------------------------------------------------------
            beItemCarregamento.Visibility = BarItemVisibility.Always
            ' The form stays disabled until the success path or the Catch block turns it back on.
            Me.Enabled = False

            'Capturando Opçao de Filtro
            Dim OpcaoFiltro As String = ""

            ' Any text other than "ATIVO", including an empty combo, maps to "1".
            If cboFiltrar.Text = "ATIVO" Then
                OpcaoFiltro = "0"
            Else
                OpcaoFiltro = "1"
            End If

            'Capturando Empresa Para Filtro
            Dim EmpresaPesquisa As String = ""

            ' Builds the company clause in order; for example, ticked Ids 3 then 7 give "
            ' idloja='3' or (  idloja='7')", and a single tick gives just " idloja='3'".
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                My.Application.DoEvents()
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    If EmpresaPesquisa = "" Then
                        EmpresaPesquisa = " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'"
                    Else
                        EmpresaPesquisa = EmpresaPesquisa + " or ( " + " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "')"
                    End If
                End If
            Next


            'Passo Filtros para a Classe 
            relatorioUnidadeVenda.OpcaoFiltro = OpcaoFiltro
            ' Both properties must be set before CarregaUnidadeVenda is called on the same
            ' instance, which the next step does.
            relatorioUnidadeVenda.LojaPesquisa = EmpresaPesquisa

            'Carrega grid
            grdControlUnidadeVenda.DataSource = relatorioUnidadeVenda.CarregaUnidadeVenda()

            'Agrupando Por Tipo 
            PadraoFiltro(grdViewUnidadeVenda)

            With grdViewUnidadeVenda

                ' Regrouping happens inside BeginSort/EndSort, and Finally guarantees EndSort even
                ' when the column lookup throws.
                .BeginSort()

                Try
                    .ClearGrouping()
                    ' Needs a tipo_qtd field in the returned data; if it is missing, the exception
                    ' reaches the outer Catch, which re-enables the form.
                    .Columns("tipo_qtd").GroupIndex = 0
                Finally
                    .EndSort()
                End Try
            End With

            CType(grdControlUnidadeVenda.FocusedView, GridView).BestFitColumns()

            Me.Enabled = True
            beItemCarregamento.Visibility = BarItemVisibility.Never

        Catch ex As Exception
            ' Repeats the success path's cleanup so a failed load never leaves the form disabled
            ' or the loading item visible.
            Me.Enabled = True
            beItemCarregamento.Visibility = BarItemVisibility.Never
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

#End Region

#Region "Imprimir"
    Private Sub Imprimir()
        Try
            ' An empty report prints nothing and shows no message.
            If grdViewUnidadeVenda.RowCount > 0 Then
                ' With ExpandAllGroups off, groups print in their current expanded or collapsed
                ' state, which the Expand/Collapse buttons control.
                grdViewUnidadeVenda.OptionsPrint.ExpandAllGroups = False
                FormataImpressaoRelatorio(grdControlUnidadeVenda, "Relatório de Unidade de Compra/Venda", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

#Region "Tecla de Atalho"

    Private Sub frm_relatorio_undCompraVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' ESC closes, F5 generates and F7 prints, matching the bar buttons; F5 does not expand
        ' groups the way the Generate button does.
        If e.KeyCode = Keys.Escape Then 'ESC
            VoltaTela()
        End If

        If e.KeyCode = Keys.F5 Then 'F5
            CarregaUndCompraVenda()
        End If

        If e.KeyCode = Keys.F7 Then 'F7
            Imprimir()
        End If

    End Sub

#End Region

#Region "Form Load"

    Private Sub frm_relatorio_undCompraVenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The loading indicator stays hidden until a generation starts.
            beItemCarregamento.Visibility = BarItemVisibility.Never

            '==========================================================================================
            'Configuração do Grid de Empresa

            'Criando Coluna Check
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Criando Coluna Id da empresa
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Criando Coluna da Empresa
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Try
                ' If the company list fails to load, the message is shown and Load stops, so the
                ' check editor and the combo are never set up.
                grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End Try

            Dim RepositoryItemCheckEditName As RepositoryItemCheckEdit = New RepositoryItemCheckEdit()

            With RepositoryItemCheckEditName
                ' Checked and unchecked store the strings "1" and "0", which are the values
                ' CarregaUndCompraVenda compares against.
                .ValueChecked = "1"
                .ValueUnchecked = "0"
                .ValueGrayed = ""
            End With

            ' Assign the in-place editor to the required column in the View 
            grdViewEmpresa.Columns(0).ColumnEdit = RepositoryItemCheckEditName


            'Carrega combo de filtro
            relatorioUnidadeVenda.CarregaCombo(Me.cboFiltrar)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "BarButtons"

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnContrair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewUnidadeVenda.CollapseAllGroups()
    End Sub

    Private Sub btnExpandir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewUnidadeVenda.ExpandAllGroups()
    End Sub

    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnGerar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaUndCompraVenda()
        ' Expands the groups right after generating, so every unit is visible at once.
        grdViewUnidadeVenda.ExpandAllGroups()
    End Sub

#End Region

#Region "cb selected filter index"

    Private Sub cboFiltrar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltrar.SelectedIndexChanged
        ' Dropping the data makes the user generate again before results for the new status
        ' appear.
        grdControlUnidadeVenda.DataSource = Nothing
    End Sub

#End Region

#Region "Metodo grid custon text"

    Private Sub grdViewUnidadeVenda_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles grdViewUnidadeVenda.CustomColumnDisplayText

        Try

            If e.Column.FieldName = "tipo_qtd" Then
                ' A tipo_qtd of 0 displays as INTEIRO and any other value as FRACIONADO; only the
                ' displayed text changes, not the underlying value.
                If e.Value = 0 Then
                    e.DisplayText = "INTEIRO"
                Else
                    e.DisplayText = "FRACIONADO"
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
#End Region

End Class
