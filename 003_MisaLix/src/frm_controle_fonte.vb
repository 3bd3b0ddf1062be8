' Lets the user choose fonts for five areas of a grid, keeps each choice as pipe-delimited text in
' a text box, and stores these through cls_fonte_padrao. On load it builds a sample grid of 31
' rows grouped by Grupo and SubGrupo, applies the stored fonts to it through cls_utilitarios, and
' then fills the text boxes from the stored settings. Saving writes the five text boxes back and
' reapplies the fonts to the sample, while restoring the default deletes the stored setting and
' reloads both. The fonte and utilitario fields are created on demand and set to Nothing after
' each use. Inner errors show a message box, and outer ones go to MdErroGeral.GravaErroGeral.
Imports DevExpress.XtraPrinting

Public Class frm_controle_fonte

    ''' <summary>
    ''' Each member selects exactly one text box that SelecionaFont writes into.
    ''' </summary>
    Public Enum SetorLinha
        LINHA
        PAINEL_RODAPE
        GRUPO_RODAPE
        GRUPO_LINHA
        PAINEL_CABECALHO
    End Enum

    ''' <summary>
    ''' Writes the chosen font as name|size|color|style, e.g. Arial 9.75 Bold gives
    ''' "Arial|9.75|&lt;color&gt;|Bold", with the size formatted using the current culture's decimal
    ''' separator.
    ''' </summary>
    Public Sub SelecionaFont(setorGrid As SetorLinha)
        Try
            Dim fnt As System.Windows.Forms.FontDialog = New FontDialog
            ' With the color picker hidden, the color part is always the dialog's untouched color.
            fnt.ShowColor = False
            ' The dialog starts from the grid's print row font whichever area was requested, not
            ' from the text box's current value.
            fnt.Font = grdViewExemplo.AppearancePrint.Row.Font
            ' Cancelling leaves every text box unchanged.
            If fnt.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Select Case setorGrid
                    Case SetorLinha.LINHA
                        txtFonteLinha.Text = fnt.Font.Name & "|" & fnt.Font.Size & "|" & fnt.Color.Name & "|" & fnt.Font.Style.ToString
                    Case SetorLinha.GRUPO_LINHA
                        txtFonteGrupoLinha.Text = fnt.Font.Name & "|" & fnt.Font.Size & "|" & fnt.Color.Name & "|" & fnt.Font.Style.ToString
                    Case SetorLinha.GRUPO_RODAPE
                        txtFonteGrupoRodape.Text = fnt.Font.Name & "|" & fnt.Font.Size & "|" & fnt.Color.Name & "|" & fnt.Font.Style.ToString
                    Case SetorLinha.PAINEL_CABECALHO
                        txtFonteCabecalhoPainel.Text = fnt.Font.Name & "|" & fnt.Font.Size & "|" & fnt.Color.Name & "|" & fnt.Font.Style.ToString
                    Case SetorLinha.PAINEL_RODAPE
                        txtFontePainelRodape.Text = fnt.Font.Name & "|" & fnt.Font.Size & "|" & fnt.Color.Name & "|" & fnt.Font.Style.ToString
                End Select

            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Dim utilitario As cls_utilitarios
    Public Sub NovoForm()

        Try

            If IsNothing(utilitario) Then utilitario = New cls_utilitarios


            utilitario = Nothing
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by CarregaFont, SalvaFonte and FontePadrao; each sets it back to Nothing when done,
    ''' so a later call normally starts with a fresh instance.
    ''' </summary>
    Dim fonte As cls_fonte_padrao
    ''' <summary>
    ''' Copies the five stored font strings from cls_fonte_padrao into their text boxes.
    ''' </summary>
    Public Sub CarregaFont()
        Try
            If IsNothing(fonte) Then fonte = New cls_fonte_padrao
            Try
                ' Must run before the properties below are read, since they are taken from the
                ' loaded instance.
                fonte.CarregaInformacaoForm()
                txtFonteLinha.Text = fonte.FonteLinha
                txtFonteCabecalhoPainel.Text = fonte.FontePainelCabecalho
                txtFonteGrupoLinha.Text = fonte.FonteGrupoLinha
                txtFonteGrupoRodape.Text = fonte.FonteGrupoRodape
                txtFontePainelRodape.Text = fonte.FontePainelRodape
            Catch ex As Exception
                ' If loading fails partway, the text boxes already filled keep their new values
                ' and the rest keep their old ones.
                fonte = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            fonte = Nothing
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the text boxes verbatim, with no format check, so hand-edited text is stored as
    ''' typed.
    ''' </summary>
    Public Sub SalvaFonte()
        Try
            Try
                If IsNothing(fonte) Then fonte = New cls_fonte_padrao
                fonte.FonteLinha = txtFonteLinha.Text
                fonte.FonteGrupoLinha = txtFonteGrupoLinha.Text
                fonte.FonteGrupoRodape = txtFonteGrupoRodape.Text
                fonte.FontePainelCabecalho = txtFonteCabecalhoPainel.Text
                fonte.FontePainelRodape = txtFontePainelRodape.Text
                fonte.GravaFont()
                ' Released before the sample grid is refreshed, so the refresh reads the
                ' just-saved settings through cls_utilitarios rather than this instance.
                fonte = Nothing
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                'Carrega Fonte Grid
                CarregaFonteExemplo()


            Catch ex As Exception
                fonte = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub FontePadrao()
        Try

            ' DefaultButton2 makes No the default, so pressing Enter does not delete the setting.
            If MsgBox("Você confirma a fonte padrão?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                If IsNothing(fonte) Then fonte = New cls_fonte_padrao
                Try
                    ' The stored setting is removed first so that CarregaFont then loads whatever
                    ' cls_fonte_padrao gives without it.
                    fonte.ExcluiFonte()
                    ' Reuses the instance created above, since fonte is not Nothing here, and
                    ' clears the field on return; its own errors are handled inside it and do not
                    ' reach the Catch below.
                    CarregaFont()


                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                    'Carrega Fonte Grid
                    CarregaFonteExemplo()


                Catch ex As Exception
                    fonte = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
                ' Already Nothing after CarregaFont; repeated here for the path where it returns
                ' early.
                fonte = Nothing


            End If


        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds 31 sample rows (i = 0 to 30) where Preço, Qtd and Total all equal i, e.g. row 5 has 5
    ''' in each, all in the same Grupo and SubGrupo.
    ''' </summary>
    Public Sub CarregaDadosGrid()
        Try
            Dim dtb As DataTable = New DataTable
            dtb.Columns.Add("Produto", GetType(String))
            dtb.Columns.Add("Preço", GetType(Double))
            dtb.Columns.Add("Und", GetType(String))
            dtb.Columns.Add("Grupo", GetType(String))
            dtb.Columns.Add("SubGrupo", GetType(String))
            dtb.Columns.Add("Qtd", GetType(Double))
            dtb.Columns.Add("Total", GetType(Double))

            ' Column order in Rows.Add must match the Columns.Add order above.
            For i As Integer = 0 To 30
                dtb.Rows.Add("Produto " & i, i, "CX", "Grupo", "SubGrupo", i, i)
            Next

            grdControlExemplo.DataSource = dtb

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are created first because the GroupIndex lines below look them up by field name.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try

            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, True, "Produto", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, True, False, False, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "Preço", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "Und", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "Grupo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewExemplo, grdControlExemplo, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Groups by Grupo, then by SubGrupo inside it, giving the sample grid group rows and
            ' group footers to show the fonts on.
            grdViewExemplo.Columns("Grupo").GroupIndex = 0
            grdViewExemplo.Columns("SubGrupo").GroupIndex = 1

            ' Data is bound before fonts, expansion and best fit, so the widths are computed from
            ' real rows in the applied fonts.
            CarregaDadosGrid()

            CarregaFonteExemplo()

            ' Expanding all groups is needed because group footers use VisibleIfExpanded and would
            ' stay hidden when collapsed.
            grdViewExemplo.ExpandAllGroups()

            ' Runs last so column widths reflect both the expanded rows and the fonts just
            ' applied.
            grdViewExemplo.BestFitColumns()

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the stored fonts to the sample grid through a short-lived cls_utilitarios, so the
    ''' preview matches what was last saved.
    ''' </summary>
    Public Sub CarregaFonteExemplo()
        Try
            If IsNothing(utilitario) Then utilitario = New cls_utilitarios
            ' Reads stored settings, not the text boxes, so unsaved choices are not previewed.
            utilitario.CarregaFonteGrid(grdViewExemplo)
            utilitario = Nothing
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' PrintDetails is set before calling FormataImpressaoRelatorio so the printout includes detail
    ''' rows.
    ''' </summary>
    Public Sub Imprimir()
        Try
            grdViewExemplo.OptionsPrint.PrintDetails = True
            FormataImpressaoRelatorio(grdControlExemplo, "Exemplo Fonte", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The grid is built and given the stored fonts before the text boxes are filled, so preview
    ''' and text agree on opening.
    ''' </summary>
    Private Sub frm_controle_fonte_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Carrega Estrutura Grid
        CriaEstruturaGrid()

        'Carrega formulário
        NovoForm()

        CarregaFont()
    End Sub

    ''' <summary>
    ''' F5 saves and Escape closes, the same as the save and back buttons.
    ''' </summary>
    Private Sub frm_controle_fonte_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            SalvaFonte()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    Private Sub btnSelecionaLinha_Click(sender As System.Object, e As System.EventArgs) Handles btnSelecionaLinha.Click
        SelecionaFont(SetorLinha.LINHA)
    End Sub

    ''' <summary>
    ''' These generically named buttons each map to one area: SimpleButton1 to PAINEL_RODAPE, 2 to
    ''' GRUPO_RODAPE, 3 to GRUPO_LINHA, 4 to PAINEL_CABECALHO.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        SelecionaFont(SetorLinha.PAINEL_RODAPE)
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        SelecionaFont(SetorLinha.GRUPO_RODAPE)
    End Sub

    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        SelecionaFont(SetorLinha.GRUPO_LINHA)
    End Sub

    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        SelecionaFont(SetorLinha.PAINEL_CABECALHO)
    End Sub

    Private Sub btnSalvaFonte_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalvaFonte.ItemClick
        SalvaFonte()
    End Sub

    ''' <summary>
    ''' Asks for confirmation before deleting the stored fonts and reloading them.
    ''' </summary>
    Private Sub btnFontePadrao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFontePadrao.ItemClick
        FontePadrao()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Prints the sample grid under the title "Exemplo Fonte".
    ''' </summary>
    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
End Class
