' Sets up the NF-e manager form's starting state. One routine resets the screen to the search box
' and the products tab, one fills in the default search values (date range and search-field
' choices), and one builds the column layout of four grids: notes list, products, duplicates and
' events. CriaEstruturaGrid adds columns through CriaColunaGridGeral and then applies grid fonts
' through the shared utilitarios field, which it creates if absent and releases at the end. Each
' routine catches any exception and hands Err.Number, Err.Description and the exception to
' GravaErroGeral instead of rethrowing, so a failure part-way skips the rest of that routine.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Partial Public Class frm_nfe_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub NovoForm()
        Try
            ' Select gives the search box input focus so the user can type a criterion at once,
            ' and the next line leaves the products tab showing whichever detail tab was open
            ' before.
            txtCriterioProcura.Select()
            tcgDetalhe.SelectedTabPage = Aba_Produtos
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Public Sub DadosIniciais()
        Try

            ' The first day of the current month.
            dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
            ' Date.Now.Date drops the time of day, so on the 17th of a month the default range
            ' runs from the 1st to the 17th, both at midnight.
            dtpFinal.EditValue = Date.Now.Date


            'carrega o comboox de opções de procura.

            cmbOpcaoProcura.Properties.Items.Clear()

            ' The item list is cleared just before, so calling DadosIniciais again rebuilds the
            ' same ten options instead of appending duplicates; the combo shows them in the order
            ' they are added here.
            cmbOpcaoProcura.Properties.Items.Add("Nº NFe")
            cmbOpcaoProcura.Properties.Items.Add("Chave NFe")
            cmbOpcaoProcura.Properties.Items.Add("Fantasia")
            cmbOpcaoProcura.Properties.Items.Add("Razão")
            cmbOpcaoProcura.Properties.Items.Add("Cnpj")
            cmbOpcaoProcura.Properties.Items.Add("Ie")
            cmbOpcaoProcura.Properties.Items.Add("Código Produto")
            cmbOpcaoProcura.Properties.Items.Add("Descrição do Produto")
            cmbOpcaoProcura.Properties.Items.Add("Nº Orçamento")
            cmbOpcaoProcura.Properties.Items.Add("Obs.Produto")

            ' Setting Text to the exact string of the first item makes Nº NFe the default search
            ' option; the text has to match one of the item strings above character for character,
            ' accents and symbols included.
            cmbOpcaoProcura.Text = "Nº NFe"

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Public Sub CriaEstruturaGrid()
        Try

            ' Check is the first column added to the notes grid, which is what lets the checkbox
            ' editor below be attached through Columns(0); Nº NFe also passes a Count summary type
            ' as its last argument.
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, True, "Check", DevExpress.Utils.FormatType.Numeric, True, False, , , , , , , , , False, True, , True, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº NFe", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, , , , , True, False, False, False, , , , , , , , , , , , , DevExpress.Data.SummaryItemType.Count)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Série", DevExpress.Utils.FormatType.Numeric, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Chave", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Orçamento", DevExpress.Utils.FormatType.Numeric, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Data Emissão", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Fantasia", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Razão", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Cnpj", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Ie", DevExpress.Utils.FormatType.None, False)
            ' The {0:c2} format shows the value as currency with two decimals in the current
            ' culture's style.
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Data Lançamento")
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Operador", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Protocolo", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Msg Sefaz", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Excluída", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Data Exclusão", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Operador Exclusão", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Motivo", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Total Excluido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Líquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, False)


            'seta o checkbix no grid da listagem de notas.
            Dim chek As New RepositoryItemCheckEdit
            ' The checkbox maps string values: a cell holding "1" shows checked, "0" shows
            ' unchecked and an empty string shows the grayed state, so the Check data must use
            ' exactly these strings.
            chek.ValueChecked = "1"
            chek.ValueUnchecked = "0"
            chek.ValueGrayed = ""


            ' Index 0 points at Check only while it stays the first CriaColunaGridGeral call
            ' above; reordering those calls would attach the checkbox to a different column.
            grdViewNfe.Columns(0).ColumnEdit = chek

            ' Best fit runs after the notes columns exist but before CarregaFonteGrid is called,
            ' so widths are measured with the grid's font at this point.
            grdViewNfe.BestFitColumns()

            ' utilitarios is shared form state: it is created here only when absent and set to
            ' Nothing at the end of the method, so the next call creates a fresh instance.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' Both summaries belong to the Valor column but sum the Total Excluido and Líquido
            ' fields, so the Valor footer shows the excluded total and the net total; these field
            ' names must match those of the columns created above, including the unaccented
            ' Excluido.
            grdViewNfe.Columns("Valor").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Total Excluido", "Total Excluído {0:c2}")
            grdViewNfe.Columns("Valor").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Líquido", "Liquido {0:c2}")

            ' SetorGrid is set once, before the first CarregaFonteGrid call, and this method does
            ' not change it again before the product, duplicate and event grids load their fonts.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.NFE_GESTOR_NOTAS

            utilitarios.CarregaFonteGrid(grdViewNfe)


            'monta grid da aba produtos
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, , , , , , , , , False, True, , True, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Descrição")
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Und", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}")
            ' SubTotal through Total pass True in the same position as Valor in the notes grid,
            ' while V.Unitário leaves that argument out.
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "SubTotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Frete", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Seguro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.IPI", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.II", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(+)V.ST", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "(-)V.Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Icms", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Pis", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Cofins", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Grupo Ipi", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Cfop", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Obs.Produto", DevExpress.Utils.FormatType.None, False)

            'carrega fonte do grid de produtos.

            utilitarios.CarregaFonteGrid(grdViewProduto)

            'monta grid da aba duplicata
            CriaColunaGridGeral(grdViewDuplicata, grdControlDuplicata, True, "Nº Duplicata", DevExpress.Utils.FormatType.None, False, True, , , , , , , , , False, True, , True)
            ' Nº Duplicata, added on the line before, is the duplicates grid's first column and is
            ' the one created with True as the third argument, as the first column of each grid
            ' is.
            CriaColunaGridGeral(grdViewDuplicata, grdControlDuplicata, False, "Vencimento", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewDuplicata, grdControlDuplicata, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            CriaColunaGridGeral(grdViewDuplicata, grdControlDuplicata, False, "Nº Conta", DevExpress.Utils.FormatType.Numeric, False)
            CriaColunaGridGeral(grdViewDuplicata, grdControlDuplicata, False, "Status", DevExpress.Utils.FormatType.None, False)

            ' Fonts for each grid are loaded right after its columns are created, so each grid's
            ' font load sees its full column set.
            utilitarios.CarregaFonteGrid(grdViewDuplicata)


            'monta grid da aba Eventos
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, True, "Data Operação", DevExpress.Utils.FormatType.None, False, True, , , , , , , , , False, True, , True)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Nº Evento", DevExpress.Utils.FormatType.Numeric, False)
            ' Nº Ctrl passes the same trailing False, False arguments as Total Excluido and
            ' Líquido in the notes grid.
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Operador", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Nº Protocolo", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Evento", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Msg Sefaz", DevExpress.Utils.FormatType.None, False)
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "Ocorrência Operador", DevExpress.Utils.FormatType.None, False)
            ' id ends its argument list the same way as Nº Ctrl, with an empty format string
            ' followed by False, False.
            CriaColunaGridGeral(grdViewEventos, grdControlEventos, False, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False)
            utilitarios.CarregaFonteGrid(grdViewEventos)

            ' After this line any later use of utilitarios must recreate it, as the IsNothing
            ' check above does; if an exception is raised earlier, the catch skips this line and
            ' the instance stays assigned.
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
