Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Exception
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraReports.UI.XRCalendar
Imports DevExpress.XtraEditors.Calendar
Imports DevExpress.Utils
Imports System.Drawing
Imports fc = MisaLix.MdlFuncoesEmail
Imports MisaLix.clsConfigSistema
Imports DevExpress.XtraGrid.Columns


Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm



#Region "Grid"

    ''' <summary>
    ''' Builds the columns of eight grids in a fixed order: items, installments, pending invoices,
    ''' pending items, quotes, quote items, referenced documents, transfers and transfer items. Each
    ''' grid's first call passes True as the third argument and all later calls pass False. That
    ''' first call must stay first for its grid.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        ' ConfiguracaoSistema.DadosGridFonte.SetorGrid is set once, before any column exists, and
        ' is not changed again in this method. Every later CriaColunaGridGeral and
        ' CarregaFonteGrid call therefore runs with NFE_EMISSAO_PRODUTO set. That includes the
        ' calls for the installment, quote, referenced document and transfer grids, not only the
        ' item grid.
        Try
            '// Configura os setores de gravar do grid
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.NFE_EMISSAO_PRODUTO
            '// Cria a estrutura do grid Produto
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, False, True, False, True, False, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Descrição and every later column of the item grid pass the run True, False, False,
            ' False, True from the sixteenth to the twentieth argument. The Código call above
            ' passes False, True, False, True, False in those positions instead.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Qtd is Numeric but passes an empty format string, unlike the V.Unitário and money
            ' columns below, which pass c4 or c2 patterns.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Qtd", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Und is a text column with FormatType.None and no format string, the same arguments
            ' as Descrição apart from its name.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Und", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' The unit price uses four decimal places, so a price of 12.3456 is shown as 12.3456
            ' instead of being rounded to 12.35. This is display only; the stored value is not
            ' changed.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "V.Unitário", FormatType.Numeric, False, True, "{0:c4}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' SubTotal is the first column of this grid that passes True as the ninth argument.
            ' Every column from here down to Total shares that value, while V.Unitário passes
            ' False. With "{0:c2}" a value of 1234.5 is shown as a currency amount with two
            ' decimals in the current culture, such as 1,234.50 with its currency symbol.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "SubTotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' The "(+)" prefix is part of the column name. Any code that looks this column up by
            ' name, as the Fatura summaries below do with "Valor", must use the full text
            ' "(+)V.Frete".
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Frete", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Same arguments as (+)V.Frete apart from the name. A value of 7 is displayed as 7.00
            ' in currency form.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Seguro", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' (+)V.Acréscimo keeps the accented character in its name, so lookups by name must
            ' match it exactly.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' (+)V.IPI and the two columns after it differ from SubTotal only in their names.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.IPI", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.II", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' (+)V.ST is the last "(+)" column before the "(-)" discount column; all of them share
            ' the c2 pattern and True in the ninth argument.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.ST", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' The "(-)" prefix, like "(+)" above, is only part of the column name; nothing in this
            ' call changes the sign of the value.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(-)V.Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Total closes the run of money columns that pass True as the ninth argument. The
            ' columns after it go back to FormatType.None and False in that position.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Grupo Icms and the three Grupo columns after it are text columns with no format
            ' string and the same arguments as Descrição.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Icms", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Pis", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Cofins", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Ipi", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Cfop is created as FormatType.None, so it is treated as text rather than as a number
            ' even if its values are digits.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Cfop", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Obs.Produto is the last column that the pending items grid also has. The item grid
            ' goes on with one more column below.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Obs.Produto", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Grupo Tributacao appears only in this grid. The pending items grid below stops at
            ' Obs.Produto, so the two grids do not have the same column set.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Tributacao", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' utilitarios is created here only when it is Nothing, and every CarregaFonteGrid call
            ' in this method depends on it. Any CarregaFonteGrid call placed above this check, or
            ' anything that sets utilitarios to Nothing before the last grid, makes the next call
            ' throw and ends the build in the Catch.
            If IsNothing(utilitarios) Then
                ' The instance is set back to Nothing only after the last grid succeeds. If the
                ' Catch runs, utilitarios keeps this instance, and a later call to this method
                ' reuses it instead of creating a new one.
                utilitarios = New cls_utilitarios
            End If
            ' Every grid in this method follows the same order: all of its columns first, then
            ' CarregaFonteGrid. A new column for a grid belongs above that grid's CarregaFonteGrid
            ' call.
            utilitarios.CarregaFonteGrid(grdViewProduto)

            '// Cria a estrutura do grid Fatura
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, True, "Nº Duplicata", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, False, True, False, True, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Vencimento passes FormatType.None and no format string, so no date pattern is given
            ' for this column here.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "Vencimento", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Valor uses the c2 pattern but passes False as the ninth argument. This differs from
            ' the money columns of the item grids, which pass True. This column also carries the
            ' three footer sums added below.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' "id" passes False as the tenth argument, the same as the three total columns below
            ' it. The summaries do not use it.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "id", FormatType.Numeric, False, True, "", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Total Nota, Total Lançado and Valor Pendente differ from Valor only in the tenth
            ' argument, which is False as it is for "id". They exist so the footer summaries added
            ' under Valor have fields to sum. Removing them breaks those summaries.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "Total Nota", FormatType.Numeric, False, True, "{0:c2}", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Total Lançado has the same arguments as Total Nota apart from its name.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "Total Lançado", FormatType.Numeric, False, True, "{0:c2}", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Valor Pendente is the last column created for this grid. The summaries below refer
            ' to it and the two columns above it by these exact names.
            CriaColunaGridGeral(grdViewFatura, grdControlFatura, False, "Valor Pendente", FormatType.Numeric, False, True, "{0:c2}", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)


            ''//Valor
            grdViewFatura.Columns("Valor").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Total Nota", "Total Nota {0:c2}")
            ' Each Summary.Add sums a different field, but all three are attached to the Valor
            ' column. For two rows whose Total Lançado is 40 and 60, this item shows "Total
            ' Lançado " followed by 100 in currency form with two decimals.
            grdViewFatura.Columns("Valor").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Total Lançado", "Total Lançado {0:c2}")
            ' Columns("Valor") finds the column by the name given in its CriaColunaGridGeral call.
            ' Renaming Valor there without changing these three lookups leaves no column to attach
            ' the summaries to, and the build ends in the Catch.
            grdViewFatura.Columns("Valor").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Pendente", "Valor Pendente {0:c2}")

            ' The three summaries are added before this call, so they already exist on the view
            ' when CarregaFonteGrid runs for it.
            utilitarios.CarregaFonteGrid(grdViewFatura)

            ' //cria grid duplicata vinculada
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, True, "Nº Ctrl", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, False, True, False, True, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Nº NF-e and Nº Série are Numeric with no format string, like Nº Ctrl above. Only the
            ' first column passes True as the third argument.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Nº NF-e", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Nº Série", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Fantasia and Razão Social are text columns with identical arguments apart from their
            ' names.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Razão Social passes True as the tenth argument, like every column of this grid
            ' except Data Emissão below.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Razão Social", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Data Emissão is the only column in this grid that passes False as the tenth
            ' argument.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Data Emissão", FormatType.None, False, True, "", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Data Lançamento passes True as the tenth argument, while Data Emissão passes False.
            ' Apart from that and their names, the two calls are the same.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Data Lançamento", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Operador is a text column with no format string.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Valor here passes True as the ninth argument, while the Valor column of the
            ' installment grid passes False. It is the only column of this grid with a format
            ' string.
            CriaColunaGridGeral(grdViewNfePendente, grdControlNfePendete, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Runs after all nine columns of this grid are created, following the same per-grid
            ' order as the other grids.
            utilitarios.CarregaFonteGrid(grdViewNfePendente)

            ' cria grid produto
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, False, True, False, True, False, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' From Descrição on, the pending items grid repeats the item grid's arguments column
            ' by column. V.Unitário is the only exception, and it is explained below.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Qtd again passes an empty format string, as in the item grid.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Qtd", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)

            ' Und has the same arguments as in the item grid.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Und", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Unlike the item grid above, the pending items grid shows the unit price with two
            ' decimals. The same price of 12.3456 appears as 12.35 here, while the total columns
            ' keep their own values.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "V.Unitário", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' SubTotal starts the run of c2 columns with True in the ninth argument, matching the
            ' item grid from SubTotal to Total.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "SubTotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' (+)V.Frete, (+)V.Seguro and (+)V.Acréscimo use the same names as in the item grid.
            ' Name-based lookups therefore find a column of the same name in either view.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.Frete", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.Seguro", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)

            ' (+)V.IPI, (+)V.II and (+)V.ST are identical to their item grid counterparts.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.IPI", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.II", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(+)V.ST", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' (-)V.Desconto keeps the "(-)" prefix in its name, as in the item grid.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "(-)V.Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Total is the last money column of this grid.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' The four Grupo columns are text columns, as in the item grid.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Grupo Icms", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Grupo Pis", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Grupo Cofins", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Grupo Ipi", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Cfop is a text column here too.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Cfop", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' Obs.Produto is the last column of this grid. There is no Grupo Tributacao column
            ' here.
            CriaColunaGridGeral(grdViewProdutoPendente, grdControlProdutoPendente, False, "Obs.Produto", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)

            ' Called once this grid's nineteen columns exist.
            utilitarios.CarregaFonteGrid(grdViewProdutoPendente)

            ' cria o grid orçamentos para referenciar
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, True, "selecao", FormatType.Numeric, True, True, "", False, True, True, False, "", True, Nothing, False, True, False, True, True, True, False, False, False, False, True, True, True, True, 1, "Check", 0, False)
            ' From this grid on, the fourth argument holds lowercase data names and a later string
            ' argument holds the header text. The data source must supply these exact lowercase
            ' names. Only the numbered key column of a grid passes 3 in the argument after the
            ' header text; all other columns pass 0.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "numero_orcamento", FormatType.Numeric, False, True, "", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Nº Orçamento", 3, False)
            ' fantasia shows the header "Nome Fantasia". The fourth argument is the data name, and
            ' the thirty-first argument is the text the user sees.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Nome Fantasia", 0, False)
            ' razao and cnpj are text columns. cnpj is created with FormatType.None, so it is not
            ' treated as a number.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Razão Social", 0, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "cnpj", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Cnpj", 0, False)
            ' nome_vendedor is shown under the header "Consultor".
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "nome_vendedor", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Consultor", 0, False)
            ' data_base and previsao_entrega are date headers, but they pass FormatType.None and
            ' no format string.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "data_base", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Data Competência", 0, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "previsao_entrega", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Data Previsão", 0, False)
            ' total_produto, valor_ipi and total_geral are the only c2 columns of this grid. All
            ' three pass True as the ninth argument, like numero_orcamento.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_produto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Total Produto", 0, False)
            ' valor_ipi has the same arguments as total_produto apart from its names.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "valor_ipi", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Valor Ipi", 0, False)
            ' total_geral is the last money column. codigo_cliente below is the last column of the
            ' grid.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_geral", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Total Geral", 0, False)
            ' codigo_cliente passes False as the tenth argument, unlike the other columns of this
            ' grid.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "codigo_cliente", FormatType.Numeric, False, True, "", False, False, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Código Cliente", 0, False)
            ' This check box editor is created once per call to this method and is given only to
            ' this grid's first column.
            Dim cbx_orcamento As New RepositoryItemCheckEdit
            ' The With block sets the values that map the cell data to the checked, unchecked and
            ' grayed states.
            With cbx_orcamento
                ' The check box works on integers. A cell value of 1 shows as checked and 0 as
                ' unchecked, and clicking writes 1 or 0 back into the Numeric "selecao" field, so
                ' the data bound to this grid must hold these integer values.
                .ValueChecked = 1
                ' A cell holding 0 is shown as unchecked. A value that matches none of the three
                ' settings is not covered by this block.
                .ValueUnchecked = 0
                ' A cell holding an empty string is shown in the grayed state rather than checked
                ' or unchecked.
                .ValueGrayed = ""

            End With
            ' Columns.Item(0) is positional, so it relies on "selecao" being the first column
            ' created for this grid. Adding a column above it would move the check box onto that
            ' other column.
            grdViewOrcamentos.Columns.Item(0).ColumnEdit = cbx_orcamento
            ' Called after the editor is assigned, so the check box is already on the first column
            ' when CarregaFonteGrid runs.
            utilitarios.CarregaFonteGrid(grdViewOrcamentos)

            '' produtos orçamento
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, True, "codigo_produto", FormatType.Numeric, False, True, "", True, True, True, False, "", True, Nothing, False, True, False, True, True, True, False, False, False, False, True, True, True, True, 1, "Código", 3, False)
            ' tipo_produto is a text column shown as "Tipo".
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "tipo_produto", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Tipo", 0, False)
            ' descricao is a text column shown as "Descrição", with the same arguments as
            ' tipo_produto apart from its names.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "descricao", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Descrição", 0, False)
            ' valor_unitario uses two decimals, like the pending items grid and unlike the four
            ' decimals of the item grid.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "valor_unitario", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "V.Unitário", 0, False)
            ' qtd passes no format string, like the Qtd columns of the first item grids.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "qtd", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Qtd", 0, False)
            ' und is a text column shown as "Und".
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "und", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Und", 0, False)
            ' subtotal through total_geral all pass True as the ninth argument and use the c2
            ' pattern.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "subtotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "SubTotal", 0, False)
            ' desconto and acrescimo carry no "(-)" or "(+)" prefix here. Their names are plain
            ' lowercase data names.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Desconto", 0, False)
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "acrescimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Acréscimo", 0, False)
            ' total_produto here is shown as "Total", while the quotes grid shows a column of the
            ' same data name as "Total Produto".
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "total_produto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Total", 0, False)
            ' valor_ipi is shown as "V.Ipi" in this grid and as "Valor Ipi" in the quotes grid.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "valor_ipi", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "V.Ipi", 0, False)
            ' total_geral is the last money column of this grid.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "total_geral", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Total Geral", 0, False)
            ' numero_serie is a text column shown as "Nº Série" and is the last column of this
            ' grid.
            CriaColunaGridGeral(grdViewOrcamentosProdutos, grdControlOrcamentosProduto, False, "numero_serie", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Nº Série", 0, False)
            ' Called once all thirteen columns of this grid exist.
            utilitarios.CarregaFonteGrid(grdViewOrcamentosProdutos)

            ''// Documentos Referenciados Nota Fiscal Eletronica
            CriaColunaGridGeral(grdViewReferenciado, grdControlReferenciado, True, "id", FormatType.Numeric, False, True, "", False, False, True, False, "", False, Nothing, False, False, False, True, True, True, False, False, False, False, True, True, True, True, 1, "", 0, False)
            ' The id call above passes False in the tenth, fourteenth and seventeenth arguments
            ' and an empty header. chave_nfe and the two columns after it use the common argument
            ' set, with True in those positions.
            CriaColunaGridGeral(grdViewReferenciado, grdControlReferenciado, False, "chave_nfe", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Chave", 0, False)
            ' ecf_nECF and ecf_nCOO are text columns shown as "Série/Ordem" and "Nº Doc/Coo".
            CriaColunaGridGeral(grdViewReferenciado, grdControlReferenciado, False, "ecf_nECF", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Série/Ordem", 0, False)
            CriaColunaGridGeral(grdViewReferenciado, grdControlReferenciado, False, "ecf_nCOO", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Nº Doc/Coo", 0, False)
            ' This grid has four columns, the fewest of any grid built here.
            utilitarios.CarregaFonteGrid(grdViewReferenciado)

            ''//Trasnferencia entre empresa.
            ''//Transferencia
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, True, "numero_transferencia", FormatType.Numeric, False, True, "", True, True, True, False, "", True, Nothing, False, True, False, True, True, True, False, False, False, False, True, True, True, True, 1, "Nº Transferência", 3, False)
            ' fantasia_saida and fantasia_entrada are text columns with identical arguments apart
            ' from their names.
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "fantasia_saida", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Empresa Saída", 0, False)
            ' fantasia_entrada is shown as "Empresa Entrada".
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "fantasia_entrada", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Empresa Entrada", 0, False)
            ' datahora is the only column in this method created with FormatType.Custom, and it
            ' passes an empty format string.
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "datahora", FormatType.Custom, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Data", 0, False)
            ' nome_operador is a text column shown as "Operador".
            CriaColunaGridGeral(grdViewTransferencia, grdControlTransferencia, False, "nome_operador", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Operador", 0, False)
            ' Called after this grid's five columns are created.
            utilitarios.CarregaFonteGrid(grdViewTransferencia)

            ''//Produtos
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, True, "codigo_produto", FormatType.Numeric, False, True, "", False, True, True, False, "", True, Nothing, False, False, False, True, True, True, False, False, False, False, True, True, True, True, 1, "Código", 0, False)
            ' The codigo_produto key above passes False as the ninth argument and 0 in the
            ' thirty-second. The key columns numero_orcamento, the quote items codigo_produto and
            ' numero_transferencia pass True and 3 in those positions. preco_compra is shown under
            ' the header "V.Unitário" with two decimals.
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, False, "descricao", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Descrição", 0, False)
            ' A preco_compra of 3.456 is displayed rounded to two decimals in currency form, as
            ' 3.46.
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, False, "preco_compra", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "V.Unitário", 0, False)
            ' The quantity is shown with four decimals, so 2.5 appears as 2.5000. The quantity
            ' columns in the other grids pass no format string.
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, False, "qtd_geral", FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Qtd", 0, False)
            ' und_venda is a text column shown as "Und".
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, False, "und_venda", FormatType.None, False, True, "", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Und", 0, False)
            ' valor_total uses the c2 pattern but passes False as the ninth argument, unlike the
            ' Total columns of the item grids.
            CriaColunaGridGeral(grdViewProdutoTransferencia, grdControlProdutoTransferencia, False, "valor_total", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, Nothing, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "Total", 0, False)

            ' This is the last CarregaFonteGrid call. utilitarios is set to Nothing only after it
            ' returns without an exception.
            utilitarios.CarregaFonteGrid(grdViewProdutoTransferencia)
            ''//Libera class

            utilitarios = Nothing


        Catch ex As Exception
            ' Any exception stops the build at that point. Grids already built keep their columns,
            ' and later grids are left without theirs. The error goes to
            ' MdErroGeral.GravaErroGeral and is not rethrown, so the caller of this method cannot
            ' tell the build stopped early.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


#End Region

End Class
