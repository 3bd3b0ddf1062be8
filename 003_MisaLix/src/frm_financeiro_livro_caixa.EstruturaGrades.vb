' Configures the cash-book form: it fills the bank lookup and the search-option combo, and builds
' one of two column layouts on the same grid view, grdViewContas. CarregaDadosPadroes loads the
' bank list through the shared bancos object, binds it to cmbBancos and selects its first entry.
' CriaEstruturaGrid and CriaEstruturaGridDetalhe add their columns through CriaColunaGridGeral.
' They then attach footer sums under the "Saldo" column that read four balance columns, apply bold
' fonts and best-fit the widths. Each method catches its own exceptions and hands them to
' GravaErroGeral.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm


    Sub CarregaDadosPadroes()

        Try
            Dim coluns As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
            Dim table As DataTable = New DataTable
            table.Columns.Add("Código", GetType(Double))
            table.Columns.Add("Nome", GetType(String))

            ' IdLojaCadastro is assigned before CarregaInformacoesGrid runs, so the load happens
            ' with Idloja already set on bancos.
            bancos.IdLojaCadastro = Idloja
            table = bancos.CarregaInformacoesGrid(True, False)

            ' The table returned by CarregaInformacoesGrid must contain columns named exactly
            ' "Nome" and "Código". The text box shows Nome, while EditValue carries Código.
            cmbBancos.Properties.DataSource = table
            cmbBancos.Properties.DisplayMember = "Nome"
            cmbBancos.Properties.ValueMember = "Código"

            coluns = cmbBancos.Properties.Columns
            ' Both popup columns are created with width 0. The BestFitResizePopup mode set next
            ' sizes the popup to its content.
            coluns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código", 0))
            coluns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome", 0))
            cmbBancos.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            cmbBancos.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete

            ' Index 1 is the second popup column, "Nome", so typed text autocompletes against bank
            ' names rather than codes.
            cmbBancos.Properties.AutoSearchColumnIndex = 1

            ' Any exception from selecting the first row is discarded here, so the search-option
            ' items below are still added.
            Try
                cmbBancos.ItemIndex = 0
            Catch ex As Exception
            End Try

            cmbOpcaoProcura.Properties.Items.Add("Fantasia")
            cmbOpcaoProcura.Properties.Items.Add("Razão")
            cmbOpcaoProcura.Properties.Items.Add("Nº Ctrl")
            cmbOpcaoProcura.Properties.Items.Add("Histórico")
            cmbOpcaoProcura.Properties.Items.Add("Data Vencimento")
            cmbOpcaoProcura.Properties.Items.Add("Data Pagamento")
            ' The default text matches the first item added above. A value that matched no item
            ' would leave the combo showing text outside its list.
            cmbOpcaoProcura.Text = "Fantasia"


        Catch ex As Exception
            ' Err.Number and Err.Description come from the Visual Basic Err object, which the
            ' caught exception fills, and are passed alongside the exception itself.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    Sub CriaEstruturaGrid()

        Try
            ' Header and row text use 8 pt bold, and the footer uses 10 pt bold, both in the row
            ' font's family.
            Dim Grande As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            Dim Pequena As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 10, FontStyle.Bold)

            ''Criação do grade buscar
            CriaColunaGridGeral(grdViewContas, grdControlContas, True, "Chave", FormatType.Numeric, False, False, "", False, False, , , , , , False, True, , True)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Data Pagamento", , False, True, , , , , , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Ocorrência", , False, True, , , , , True, , False)
            ' "{0:c2}" formats with the current culture's currency pattern and two decimals, so
            ' 1234.5 shows as that culture's currency form of 1234.50.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Entrada", FormatType.Numeric, False, True, "{0:c2}", True, , , , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saída", FormatType.Numeric, False, True, "{0:c2}", True, , , , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo", FormatType.Numeric, False, True, "{0:c2}", False, , , , , False)

            ' These four balance columns are the fields the footer summaries below add up.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Anterior", FormatType.Numeric, False, True, "{0:c2}", False, False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Atual", FormatType.Numeric, False, True, "{0:c2}", False, False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Limite", FormatType.Numeric, False, True, "{0:c2}", False, False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Limite", FormatType.Numeric, False, True, "{0:c2}", False, False)

            '' ''Inclusão dos calculos em rodapé
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Anterior", "Saldo Inicial {0:c2}")
            ' All four summary items sit in the footer of the Saldo column. Each one sums the
            ' field named by its second argument. For example, three rows whose Saldo Atual is 100
            ' each give a footer of "Saldo Atual" with 300 formatted as currency.
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Atual", "Saldo Atual {0:c2}")
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Limite", "Limite(+) {0:c2}")
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Limite", "Saldo + Limite {0:c2}")

            grdViewContas.Appearance.HeaderPanel.Font = Grande
            grdViewContas.Appearance.Row.Font = Grande
            grdViewContas.Appearance.FooterPanel.Font = Pequena
            ' Best-fit runs after the fonts are assigned, so the widths are measured with the
            ' final bold fonts.
            grdViewContas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Sub CriaEstruturaGridDetalhe()

        Try
            Dim Grande As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            Dim Pequena As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 10, FontStyle.Bold)

            ' "Check" is the first column this method adds, which is why it can be found as
            ' Columns(0) further down.
            CriaColunaGridGeral(grdViewContas, grdControlContas, True, "Check", FormatType.Custom, True, False, "", False, True, , , , , , False, True, , True, False)

            ''Criação do grade buscar
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Nº Ctrl", FormatType.Numeric)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Fantasia")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Razão")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Entrada", FormatType.Numeric, False, , "{0:c2}", True)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saída", FormatType.Numeric, False, , "{0:c2}", True)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo", FormatType.Numeric, False, , "{0:c2}", False, True)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Data Emissão")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Data Vencimento")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Data Pagamento")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Forma Pagamento")
            ' Both observation columns receive the same extra arguments, differing from the other
            ' text columns in this layout.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Obs Baixa", , , , , , True, True, True, , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Obs Conta", , , , , , True, True, True, , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Data Operação")
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Operador")

            ' These balance columns pass an eleventh argument of True, unlike the summary layout's
            ' versions, and they feed the footer sums below.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Anterior", FormatType.Numeric, False, , "{0:c2}", False, False, True)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Atual", FormatType.Numeric, False, , "{0:c2}", False, False, True)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Limite", FormatType.Numeric, False, , "{0:c2}", False, False, True)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Saldo Limite", FormatType.Numeric, False, , "{0:c2}", False, False, True)

            ' The "id" column is added last with its own argument set and no display format.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "id", FormatType.Numeric, False, False, "", False, False, True)

            ' A ticked box stores the string "1" and a cleared box stores "0", so code reading the
            ' Check column sees those strings rather than Booleans.
            Dim itemAltera As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0", .ValueGrayed = ""}
            ' This assignment relies on "Check" having been added first. Adding a column before it
            ' would attach the check editor to the wrong column.
            grdViewContas.Columns(0).ColumnEdit = itemAltera

            '' ''Inclusão dos calculos em rodapé
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Anterior", "Saldo Inicial {0:c2}")
            ' The footer summaries match the summary layout's, reading the same four balance
            ' fields.
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Atual", "Saldo Atual {0:c2}")
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Limite", "Limite(+) {0:c2}")
            grdViewContas.Columns("Saldo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Saldo Limite", "Saldo + Limite {0:c2}")

            grdViewContas.Appearance.HeaderPanel.Font = Grande
            grdViewContas.Appearance.Row.Font = Grande
            grdViewContas.Appearance.FooterPanel.Font = Pequena
            ' Widths are fitted only after the fonts above are set, as in the summary layout.
            grdViewContas.BestFitColumns()

        Catch ex As Exception
            ' Errors are reported the same way as in the other two methods.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
