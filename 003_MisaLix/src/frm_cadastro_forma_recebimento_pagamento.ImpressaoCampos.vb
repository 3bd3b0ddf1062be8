' Builds, clears, fills and prints the grids and input editors of the payment and receipt method
' registration form. CriaEstruturagrdFormaRecebimento rebuilds the main grid's columns from
' scratch and binds each one to a field name. All of them are read-only except one button column,
' whose click goes to btnExcluir_ButtonClick. Imprimir picks either the history grid or the main
' grid from the tab caption it receives, applies print appearance, and hands the grid control to
' FormataImpressaoRelatorio. LimpaCampos blanks the entry editors, and CarregaCombos fills two
' combo boxes through shared loaders. Each routine catches its own exceptions and passes
' Err.Number and Err.Description to GravaErroGeral, so none of them raises to its caller.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Partial Public Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm


    '####################################### ROTINAS #########################################

#Region " rotinas"

 ''' <summary>
 ''' Prints one of two grids depending on Aba. Only the exact caption "Histórico/ Excluídos" selects
 ''' the history grid of deleted records, and any other value prints the active list. Both branches
 ''' apply the same print settings and pass the same layout arguments to FormataImpressaoRelatorio.
 ''' They differ only in the grid control and the report title.
 ''' </summary>
 Private Sub Imprimir(ByVal Aba As String)
        Try
            If Aba = "Histórico/ Excluídos" Then

                ' An empty grid produces no report at all, because the method returns before any
                ' print setting is touched.
                If grdViewHistorico.RowCount <= 0 Then Exit Sub

                ' ExpandAllGroups prints collapsed groups in full, and PrintDetails includes
                ' detail views. UsePrintStyles makes the AppearancePrint settings below apply
                ' instead of the on-screen appearance.
                grdViewHistorico.OptionsPrint.ExpandAllGroups = True
                grdViewHistorico.OptionsPrint.PrintDetails = True
                grdViewHistorico.OptionsPrint.UsePrintStyles = True
                grdViewHistorico.AppearancePrint.GroupFooter.BackColor = Color.White
                ' New Font(existing, FontStyle.Bold) keeps the current family and size and changes
                ' only the style, so group footers and the footer panel print bold on white.
                grdViewHistorico.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(grdViewHistorico.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(grdViewHistorico.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.BackColor = Color.White

                ' The title and a timestamp line, built from DateTime.Now at the moment of
                ' printing, go to the shared formatting routine together with fixed layout
                ' numbers.
                FormataImpressaoRelatorio(grdControlHistorico, "Forma de Recebimento/ Pagamento (Excluído)", "Data Impressão:" & DateTime.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                If grdViewFormaRecebimento.RowCount <= 0 Then Exit Sub
                grdViewFormaRecebimento.OptionsPrint.ExpandAllGroups = True
                 ' The delete button column is hidden so it does not appear in the printed report,
                 ' and the step after FormataImpressaoRelatorio makes it visible again for the
                 ' screen.
                 grdViewFormaRecebimento.Columns("Excluir").Visible = False
                grdViewFormaRecebimento.OptionsPrint.PrintDetails = True
                grdViewFormaRecebimento.OptionsPrint.UsePrintStyles = True
                grdViewFormaRecebimento.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewFormaRecebimento.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(grdViewFormaRecebimento.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewFormaRecebimento.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(grdViewFormaRecebimento.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewFormaRecebimento.AppearancePrint.FooterPanel.BackColor = Color.White

                FormataImpressaoRelatorio(grdControlFormasRecebimento, "Forma Recebimento/ Pagamento", "Data Impressão:" & DateTime.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                   grdViewFormaRecebimento.Columns("Excluir").Visible = True
           End If
         
        Catch ex As Exception
            ' The VB Err object reflects the caught exception here. The exception is swallowed, so
            ' the caller cannot tell that printing failed.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the entry editors listed here to a blank state: check boxes are unchecked and
    ''' text-based editors get an empty Text.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            chkNaoVisualizarOrcamento.Checked = False
            chkNaoVisualizarPDV.Checked = False
            txtCodigo.Text = ""
            txtDescricaoRecebimento.Text = ""
            ' Setting Text clears only what the combo displays and does not reload the items
            ' filled by CarregaCombos.
            cboTipo.Text = ""
            cboCarteira_DiasSemana.Text = ""
            txtDias.Text = ""
            txtPercentualDesconto.Text = ""
            txtObservacao.Text = ""

            ' All four levels of both the expense and the revenue plan groups are cleared, so no
            ' partial selection from a previous record remains.
            txtPlano1Despesas.Text = ""
            txtPlano2Despesas.Text = ""
            txtPlano3Despesas.Text = ""
            txtPlano4Despesas.Text = ""

            txtPlano1Receitas.Text = ""
            txtPlano2Receitas.Text = ""
            txtPlano3Receitas.Text = ""
            txtPlano4Receitas.Text = ""

            txtBancoDeposito.Text = ""
            txtCodigoExterno.Text = ""
            chk_Aceitar_Pagamento_Online.Checked = False
            chk_Cadastra_Site.Checked = False

            chk_Cadastrar_Forma_ECF.Checked = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Fills cboTipo and cboFormaPagamentoOnline through shared loader routines. If the first
    ''' loader fails, the second is not attempted, because both calls sit in the same Try block.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            CarregaTipoRecebimentoPegamentoCombo(cboTipo)
            CarregaImagemFormaPagamentoCombo(cboFormaPagamentoOnline)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the main grid's column layout. Columns are created by field name with AddField, so
    ''' each name has to match a field of the data later bound to the grid for its cells to show
    ''' values.
    ''' </summary>
    Private Sub CriaEstruturagrdFormaRecebimento()

        Try

            ' The view is taken from the grid control's MainView and cast to ColumnView, which
            ' exposes the Columns collection used below.
            Dim grdViewFormaPagamento As ColumnView = CType(grdControlFormasRecebimento.MainView, ColumnView)


            ' Clearing first makes the routine repeatable, so a second call rebuilds the same set
            ' instead of appending duplicates. If an exception occurs later, the view keeps only
            ' the columns added before it.
            grdViewFormaPagamento.Columns.Clear()


            ' id gets a numeric display format. Like every data column here, it is read-only but
            ' can be filtered.
            Dim _ColId As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("id")
            ' Each VisibleIndex is read from grdViewFormaRecebimento's column count at that
            ' moment. As that count grows with every added column, later columns are placed after
            ' earlier ones, so the on-screen order follows the order of these AddField calls.
            _ColId.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColId.DisplayFormat.FormatType = FormatType.Numeric
            _ColId.OptionsColumn.AllowEdit = False
            _ColId.OptionsFilter.AllowFilter = True

            Dim _ColDescricao As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Descrição")
            _ColDescricao.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColDescricao.DisplayFormat.FormatType.ToString()
            _ColDescricao.OptionsColumn.AllowEdit = False
            _ColDescricao.OptionsFilter.AllowFilter = True
            ' A memo editor lets long or multi-line text show inside the cell. With AllowEdit set
            ' to False, the cell only displays it.
            Dim _rpDescricao As New RepositoryItemMemoEdit()
            _ColDescricao.ColumnEdit = _rpDescricao


            'Button Excluir

            Dim _btnExcluir As New RepositoryItemButtonEdit()
            ' The editor's single default button gets the Right glyph. Disabling the text editor
            ' makes the cell act purely as a button whose click raises btnExcluir_ButtonClick.
            _btnExcluir.Buttons(0).Kind = ButtonPredefines.Right
            _btnExcluir.TextEditStyle = TextEditStyles.DisableTextEditor
            ' The handler is attached to a repository item created fresh on each call, so
            ' rebuilding the grid does not stack extra handlers on an earlier item.
            AddHandler _btnExcluir.ButtonClick, AddressOf btnExcluir_ButtonClick

            Dim _ColBtnExcluir As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Excluir")
            _ColBtnExcluir.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            ' Filtering is turned off for the button column, and the 20-pixel width leaves room
            ' for the button alone.
            _ColBtnExcluir.OptionsFilter.AllowFilter = False
            _ColBtnExcluir.ColumnEdit = _btnExcluir
            _ColBtnExcluir.Width = 20

            Dim _ColAtualizacao As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Data Atualização")
            _ColAtualizacao.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColAtualizacao.DisplayFormat.FormatType = CType(-1, FormatType)
            _ColAtualizacao.OptionsColumn.AllowEdit = False
            _ColAtualizacao.OptionsFilter.AllowFilter = True
            Dim _rpDataAtualizacao As New RepositoryItemMemoEdit()
            _ColAtualizacao.ColumnEdit = _rpDataAtualizacao

            Dim _ColOperador As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Operador")
            _ColOperador.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColOperador.DisplayFormat.FormatType.ToString()
            _ColOperador.OptionsColumn.AllowEdit = False
            _ColOperador.OptionsFilter.AllowFilter = True
            Dim _rpOperador As New RepositoryItemMemoEdit()
            _ColOperador.ColumnEdit = _rpOperador


            Dim _ColTipo As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Tipo")
            _ColTipo.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColTipo.DisplayFormat.FormatType.ToString()
            _ColTipo.OptionsColumn.AllowEdit = False
            _ColTipo.OptionsFilter.AllowFilter = True
            Dim _rpTipo As New RepositoryItemMemoEdit()
            _ColTipo.ColumnEdit = _rpTipo

            Dim _ColDias As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Dias")
            _ColDias.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColDias.DisplayFormat.FormatType.ToString()
            _ColDias.OptionsColumn.AllowEdit = False
            _ColDias.OptionsFilter.AllowFilter = True
            Dim _rpDias As New RepositoryItemMemoEdit()
            _ColDias.ColumnEdit = _rpDias

            Dim _ColDesconto As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Desconto")
            _ColDesconto.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColDesconto.DisplayFormat.FormatType = FormatType.Numeric
            ' The p2 format multiplies the value by 100 and shows two decimals, so a stored 0.05
            ' displays as 5.00% (separator per current culture). The field is therefore read as a
            ' fraction, not as a percentage number.
            _ColDesconto.DisplayFormat.FormatString = "{0:p2}"
            _ColDesconto.OptionsColumn.AllowEdit = False
            _ColDesconto.OptionsFilter.AllowFilter = True
            Dim _rpDesconto As New RepositoryItemMemoEdit()
            _ColDesconto.ColumnEdit = _rpDesconto

            Dim _ColPortal As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Portal")
            _ColPortal.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPortal.DisplayFormat.FormatType.ToString()
            _ColPortal.OptionsColumn.AllowEdit = False
            _ColPortal.OptionsFilter.AllowFilter = True
            Dim _rpPortal As New RepositoryItemMemoEdit()
            _ColPortal.ColumnEdit = _rpPortal


            ' Four expense plan columns and four revenue plan columns follow in a fixed order,
            ' each one a read-only memo cell.
            Dim _ColPlano1despesa As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano1 Despesa")
            _ColPlano1despesa.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano1despesa.DisplayFormat.FormatType.ToString()
            _ColPlano1despesa.OptionsColumn.AllowEdit = False
            _ColPlano1despesa.OptionsFilter.AllowFilter = True
            Dim _rpPlano1despesa As New RepositoryItemMemoEdit()
            _ColPlano1despesa.ColumnEdit = _rpPlano1despesa

            Dim _ColPlano2despesa As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano2 Despesa")
            _ColPlano2despesa.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano2despesa.DisplayFormat.FormatType.ToString()
            _ColPlano2despesa.OptionsColumn.AllowEdit = False
            _ColPlano2despesa.OptionsFilter.AllowFilter = True
            Dim _rpPlano2despesa As New RepositoryItemMemoEdit()
            _ColPlano2despesa.ColumnEdit = _rpPlano2despesa

            Dim _ColPlano3despesa As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano3 Despesa")
            _ColPlano3despesa.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano3despesa.DisplayFormat.FormatType.ToString()
            _ColPlano3despesa.OptionsColumn.AllowEdit = False
            _ColPlano3despesa.OptionsFilter.AllowFilter = True
            Dim _rpPlano3despesa As New RepositoryItemMemoEdit()
            _ColPlano3despesa.ColumnEdit = _rpPlano3despesa

            Dim _ColPlano4despesa As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano4 Despesa")
            _ColPlano4despesa.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano4despesa.DisplayFormat.FormatType.ToString()
            _ColPlano4despesa.OptionsColumn.AllowEdit = False
            _ColPlano4despesa.OptionsFilter.AllowFilter = True
            Dim _rpPlano4despesa As New RepositoryItemMemoEdit()
            _ColPlano4despesa.ColumnEdit = _rpPlano4despesa
            Dim _ColPlano1Receita As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano1 Receita")
            _ColPlano1Receita.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano1Receita.DisplayFormat.FormatType.ToString()
            _ColPlano1Receita.OptionsColumn.AllowEdit = False
            _ColPlano1Receita.OptionsFilter.AllowFilter = True
            Dim _rpPlano1Receita As New RepositoryItemMemoEdit()
            _ColPlano1Receita.ColumnEdit = _rpPlano1Receita

            Dim _ColPlano2Receita As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano2 Receita")
            _ColPlano2Receita.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano2Receita.DisplayFormat.FormatType.ToString()
            _ColPlano2Receita.OptionsColumn.AllowEdit = False
            _ColPlano2Receita.OptionsFilter.AllowFilter = True
            Dim _rpPlano2Receita As New RepositoryItemMemoEdit()
            _ColPlano2Receita.ColumnEdit = _rpPlano2Receita

            Dim _ColPlano3Receita As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano3 Receita")
            _ColPlano3Receita.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano3Receita.DisplayFormat.FormatType.ToString()
            _ColPlano3Receita.OptionsColumn.AllowEdit = False
            _ColPlano3Receita.OptionsFilter.AllowFilter = True
            Dim _rpPlano3Receita As New RepositoryItemMemoEdit()
            _ColPlano3Receita.ColumnEdit = _rpPlano3Receita

            Dim _ColPlano4Receita As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Plano4 Receita")
            _ColPlano4Receita.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColPlano4Receita.DisplayFormat.FormatType.ToString()
            _ColPlano4Receita.OptionsColumn.AllowEdit = False
            _ColPlano4Receita.OptionsFilter.AllowFilter = True
            Dim _rpPlano4Receita As New RepositoryItemMemoEdit()
            _ColPlano4Receita.ColumnEdit = _rpPlano4Receita

            ' The lower-case observacao is the field name looked up in the bound data, unlike the
            ' capitalised names around it.
            Dim _ColObs As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("observacao")
            _ColObs.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColObs.DisplayFormat.FormatType.ToString()
            _ColObs.OptionsColumn.AllowEdit = False
            _ColObs.OptionsFilter.AllowFilter = True
            Dim _rpObs As New RepositoryItemMemoEdit()
            _ColObs.ColumnEdit = _rpObs

            Dim _ColBanco As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Banco")
            _ColBanco.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColBanco.DisplayFormat.FormatType.ToString()
            _ColBanco.OptionsColumn.AllowEdit = False
            _ColBanco.OptionsFilter.AllowFilter = True
            Dim _rpBanco As New RepositoryItemMemoEdit()
            _ColBanco.ColumnEdit = _rpBanco

            Dim _ColcodigoExterno As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Codigo Externo")
            _ColcodigoExterno.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColcodigoExterno.DisplayFormat.FormatType.ToString()
            _ColcodigoExterno.OptionsColumn.AllowEdit = False
            _ColcodigoExterno.OptionsFilter.AllowFilter = True
            Dim _rpCodigoExterno As New RepositoryItemMemoEdit()
            _ColcodigoExterno.ColumnEdit = _rpCodigoExterno

            Dim _ColAceitarPagamentoOnline As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Pagamento Online")
            _ColAceitarPagamentoOnline.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColAceitarPagamentoOnline.DisplayFormat.FormatType.ToString()
            _ColAceitarPagamentoOnline.OptionsColumn.AllowEdit = False
            _ColAceitarPagamentoOnline.OptionsFilter.AllowFilter = True
            Dim _rpAceitarPagamentoOnline As New RepositoryItemMemoEdit()
            _ColAceitarPagamentoOnline.ColumnEdit = _rpAceitarPagamentoOnline

            ' Tipo Desconto is added and ordered like the other columns but then hidden. Its value
            ' stays in the view's rows for code to read, but it does not appear on screen.
            Dim _Col_Tipo_Desconto As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Tipo Desconto")
            _Col_Tipo_Desconto.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _Col_Tipo_Desconto.DisplayFormat.FormatType.ToString()
            _Col_Tipo_Desconto.OptionsColumn.AllowEdit = False
            _Col_Tipo_Desconto.OptionsFilter.AllowFilter = True
            Dim _rp_Tipo_Desconto As New RepositoryItemMemoEdit()
            _Col_Tipo_Desconto.ColumnEdit = _rp_Tipo_Desconto
            _Col_Tipo_Desconto.Visible = False

            Dim _ColValidaECF As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Grava ECF")
            _ColValidaECF.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _ColValidaECF.DisplayFormat.FormatType.ToString()
            _ColValidaECF.OptionsColumn.AllowEdit = False
            _ColValidaECF.OptionsFilter.AllowFilter = True
            Dim _rpECF As New RepositoryItemMemoEdit()
            _ColValidaECF.ColumnEdit = _rpECF

            ' Visualizar PDV is added last, so it ends up rightmost in the layout.
            Dim _Col_Visualizar_PDV As Columns.GridColumn = grdViewFormaPagamento.Columns.AddField("Visualizar PDV")
            _Col_Visualizar_PDV.VisibleIndex = grdViewFormaRecebimento.Columns.Count()
            _Col_Visualizar_PDV.DisplayFormat.FormatType.ToString()
            _Col_Visualizar_PDV.OptionsColumn.AllowEdit = False
            _Col_Visualizar_PDV.OptionsFilter.AllowFilter = True
            Dim _rp_Visualizar_PDV As New RepositoryItemMemoEdit()
            _Col_Visualizar_PDV.ColumnEdit = _rp_Visualizar_PDV
        Catch ex As Exception
            ' A failure at any step is logged here, and the columns after that step are not
            ' created.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

End Class
