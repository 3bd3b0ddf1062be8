' Defines the layout of the coupon grid on the cash reconciliation form. One method asks the
' shared helper CriaColunaGridGeral for every column of grdViewCupons, then gives the header, rows
' and footer one bold font and sizes the columns to their content. The font name is read from
' grdViewFechamentos, so that view's row appearance must exist before this method runs. Any
' exception is handed to GravaErroGeral instead of reaching the caller, and the progress bar is
' closed only at the end of a run with no exception.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms

Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds all columns of grdViewCupons in one pass. The calls are made in the order the columns
    ''' are listed, and every call passes GroupFooterShowMode.VisibleIfExpanded and
    ''' SummaryItemType.Sum. The method returns nothing, and a caller cannot tell success from
    ''' failure except through what GravaErroGeral records.
    ''' </summary>
    Public Sub CriaEstruturaGridCupons()
        Try

            ' Keeps only the font family of the row font in grdViewFechamentos and fixes the size
            ' at 8 points and the style at bold. If that view's row appearance has no usable font,
            ' this line throws and no column is created.
            Dim NomeFonteFooter As Font = New Font(grdViewFechamentos.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' This is the one call that passes True as the third argument, where every later call
            ' passes False. It also flips the flags in the 16th, 17th, 19th and 20th positions
            ' (False, True, True, False here against True, False, False, True in the others). Keep
            ' those differences if this column is moved or copied, because the helper acts on
            ' them.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, True, "N° Cupom", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0D, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "N° Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Data Operação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cpf/Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Money columns use FormatType.Numeric with "{0:c2}", the standard .NET currency
            ' format with two decimals in the current culture. In that culture 12.5 shows as a
            ' currency amount ending in ".50" or ",50". The flag right after the format string is
            ' True for these columns and False for the text and number columns above.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Dinheiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cheque", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cartão", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Ticket", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cortesia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Pendura", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Same as the other money columns except for the tenth argument, which is False here
            ' and True in every other call. Changing it would bring this column in line with its
            ' neighbours, so do it only on purpose.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Serviço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Líquido Produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Total Recebimento and Troco sit after the product and discount columns, so any
            ' layout or export that depends on column position sees them in this order.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Recebimento", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Troco", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' From here on the columns hold text or codes: FormatType.None and an empty format
            ' string. They still pass SummaryItemType.Sum like every other call.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nº Ctrl", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nome Entregador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The deletion columns (Excluído, Data exclusão, Gerente, Motivo) are created with the
            ' same flags as the other text columns, so the helper gives them no special treatment.
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Excluído", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Data exclusão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' One Font instance is shared by the header, row and footer appearances, so all three
            ' stay the same size and weight.
            grdViewCupons.Appearance.HeaderPanel.Font = NomeFonteFooter
            grdViewCupons.Appearance.Row.Font = NomeFonteFooter
            grdViewCupons.Appearance.FooterPanel.Font = NomeFonteFooter

            ' Runs after the fonts are set so that column widths are measured with the bold
            ' 8-point text that will actually be drawn. Running it earlier would leave columns too
            ' narrow for bold content.
            grdViewCupons.BestFitColumns()

            ' Reached only when every column call and the appearance changes succeeded. If an
            ' exception is thrown, control jumps to the Catch block and this call does not run.
            Utilitarios.BarraProgressoFecha()
        Catch ex As Exception
            ' Err.Number is converted to a string for the logger, and the exception object is
            ' passed along with the description.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub

End Class
