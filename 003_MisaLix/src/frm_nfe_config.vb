' Edits a store's NF-e issuing settings (environment, version, series, next number, module status,
' operation nature and complementary text) and lists the saved configurations in a DevExpress
' grid. On load the grid columns are built, the saved rows are bound and the combos get their
' items. Choosing an environment, or clicking or arrowing to a grid row, reloads the stored
' configuration for that environment into the editors. Saving validates the editors, checks that
' the number and series are not already in use, writes through cls_nfe's Configuracao and
' refreshes the grid. The helper objects in the fields are created on demand and normally set back
' to Nothing after each use.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_nfe_config

    ''' <summary>
    ''' Created on demand and cleared after use; CarregaDadosGrid reuses any instance still held, so
    ''' the refresh after a save runs on the same object GravaConfiguracao filled and clears the
    ''' field itself.
    ''' </summary>
    Dim Nfe As cls_nfe
    Dim utilitarios As cls_utilitarios
    Dim natureza As cls_natureza_operacao

    Public Sub CriaEstruturaNfe()
        Try
            ' Seven columns are defined in display order. SelecionaGrid reads the Ambiente column
            ' of the focused row, so the bound data must carry a column with that name.
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, True, "Módulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Ambiente", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Versão", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Série", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Próximo Numero", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Data Alteração", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            ' The grid sector is set before CarregaFonteGrid runs, and the utilities object is
            ' released right after.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.NFE_CONFIGURACAO
            utilitarios.CarregaFonteGrid(grdViewNfe)
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the editors from the configuration stored for this store and the environment currently
    ''' shown, then shows the next note number in the status label.
    ''' </summary>
    Public Sub CarregaDadosConfigSelecao()
        Try
            If IsNothing(Nfe) Then Nfe = New cls_nfe
            Nfe.Configuracao.IdLojaCadastro = Idloja
            ' Any text other than exactly "PRODUÇÃO" maps to homologação. For example, both
            ' "HOMOLOGAÇÃO" and an empty combo select HOMOLOGACAO.
            Nfe.Configuracao.Hambiente = IIf(cmbAmbiente.Text = "PRODUÇÃO", NfeHambiente.PRODUCAO, NfeHambiente.HOMOLOGACAO)
            ' Editors are overwritten only when a stored configuration is found. Otherwise they
            ' keep whatever the user typed.
            If Nfe.Configuracao.SelecionaConfig Then

                cmbAmbiente.Text = Nfe.Configuracao.ObterNomeHambienteNFe
                cmbVersaoNFe.Text = Nfe.Configuracao.Versao
                txtNumeroNFe.Text = Nfe.Configuracao.Numero
                txtNFeSerie.Text = Nfe.Configuracao.Serie
                cmbModulo.Text = IIf(Nfe.Configuracao.ModuloAtivo = True, "ATIVO", "DESATIVADO")
                cmbNaturezaOperacao.Text = Nfe.Configuracao.NaturezaOperacao
                txtInfComplementar.Text = Nfe.Configuracao.InfComplementar

                Nfe.Indentificacao.IdLojaCadastro = Idloja
                ' The environment is read again from the combo after it has been refreshed from
                ' the stored configuration.
                Nfe.Indentificacao.Ambiente = IIf(cmbAmbiente.Text = "PRODUÇÃO", NfeHambiente.PRODUCAO, NfeHambiente.HOMOLOGACAO)
                ' The next-number lookup has its own handler, so a failure there shows a message
                ' but keeps the configuration already loaded into the editors.
                Try
                    If Nfe.Indentificacao.ObterProximoNumeroNFe Then
                        ' For example, this yields "Nº Próxima Nota: 125 Série: 1". When the
                        ' lookup returns False, the label is cleared.
                        lblStatusNumeroNota.Caption = "Nº Próxima Nota: " & Nfe.Indentificacao.NumeroNotaFiscal & " Série: " & Nfe.Indentificacao.NumeroSerie
                    Else
                        lblStatusNumeroNota.Caption = ""
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
            End If
            Nfe = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub DadosPadrao()
        Try
            ' The environment and version combos are cleared before they are filled, so they hold
            ' only these fixed choices.
            cmbAmbiente.Properties.Items.Clear()
            cmbAmbiente.Properties.Items.Add("PRODUÇÃO")
            cmbAmbiente.Properties.Items.Add("HOMOLOGAÇÃO")
            cmbAmbiente.Text = "PRODUÇÃO"
            cmbVersaoNFe.Properties.Items.Clear()
            cmbVersaoNFe.Properties.Items.Add("3.01")
            cmbVersaoNFe.Text = "3.01"
            cmbModulo.Properties.Items.Add("ATIVO")
            cmbModulo.Properties.Items.Add("DESATIVADO")
            cmbModulo.Select()

            If IsNothing(natureza) Then natureza = New cls_natureza_operacao
            Dim dt As New DataTable
            cmbNaturezaOperacao.Properties.Items.Clear()
            ' A blank first entry lets the operation nature be left empty.
            cmbNaturezaOperacao.Properties.Items.Add("")
            natureza.idLojaCadastrada = Idloja
            dt = natureza.CarregaListaNaturezaOperacao
            ' Each row's "Natureza da Operação" value becomes one combo item, in the order the
            ' rows are returned.
            For i As Integer = 0 To dt.Rows.Count - 1
                cmbNaturezaOperacao.Properties.Items.Add(dt.Rows(i)("Natureza da Operação").ToString)
            Next
            natureza = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the editors in a fixed order and stops at the first failure, showing a message and
    ''' focusing that control. Only then is anything written.
    ''' </summary>
    Public Sub GravaConfiguracao()
        Try
            'Verifico se o Modulo é ativo ou não
            If cmbModulo.Text = "" Then
                MsgBox("Necessário selecionar a situação do módulo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbModulo.Focus()
                Exit Sub
            End If
            'Verifico se o ambiente foi informado
            If cmbAmbiente.Text = "" Then
                MsgBox("Necessário informar o hambiente de operação da NFe,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbAmbiente.Focus()
                Exit Sub
            End If
            'Verifico se a versão foi informada
            If cmbVersaoNFe.Text = "" Then
                MsgBox("Necessário informar a versão da NFe,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbVersaoNFe.Focus()
                Exit Sub
            End If
            'Verifica o numero da NFe
            If IsNumeric(txtNumeroNFe.Text) = False Then
                MsgBox("Necessário informar o numero da proxíma nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNumeroNFe.Focus()
                Exit Sub
            ElseIf CDbl(txtNumeroNFe.Text) <= 0 Then
                MsgBox("Numero da NFe inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNumeroNFe.Focus()
                Exit Sub
            End If
            'Verifica o numero de série da NFe
            If IsNumeric(txtNFeSerie.Text) = False Then
                MsgBox("Necessário informar o numero de série da nota fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNFeSerie.Focus()
                Exit Sub
            ElseIf CDbl(txtNFeSerie.Text) <= 0 Then
                MsgBox("Numero de série da NFe inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNFeSerie.Focus()
                Exit Sub
            End If

            If IsNothing(Nfe) Then Nfe = New cls_nfe
            Nfe.Configuracao.IdLojaCadastro = Idloja
            ' The earlier check rules out an empty environment, so only the exact text "PRODUÇÃO"
            ' selects production.
            Nfe.Configuracao.Hambiente = IIf(cmbAmbiente.Text = "PRODUÇÃO", NfeHambiente.PRODUCAO, NfeHambiente.HOMOLOGACAO)
            Nfe.Configuracao.Serie = CDbl(txtNFeSerie.Text)
            Nfe.Configuracao.Numero = CDbl(txtNumeroNFe.Text)
            Nfe.Configuracao.Versao = cmbVersaoNFe.Text
            Nfe.Configuracao.ModuloAtivo = IIf(cmbModulo.Text = "ATIVO", True, False)
            ' Single quotes are removed from the free text. For example, "D'ÁGUA" is stored as
            ' "DÁGUA".
            Nfe.Configuracao.NaturezaOperacao = Replace(cmbNaturezaOperacao.Text, "'", "")
            Nfe.Configuracao.InfComplementar = Replace(txtInfComplementar.Text, "'", "")

            ' The in-use check runs before anything is written. Both a True result and any
            ' exception cancel the save without writing.
            Try
                Nfe.Indentificacao.IdLojaCadastro = Idloja
                Nfe.Indentificacao.NumeroNotaFiscal = CDbl(txtNumeroNFe.Text)
                Nfe.Indentificacao.NumeroSerie = CDbl(txtNFeSerie.Text)
                If Nfe.Indentificacao.VerificaNFeUso Then
                    MsgBox("Esta sequência já esta em uso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            Try
                ' The grid refresh uses this same Nfe instance. If saving or refreshing throws,
                ' the field is released and the success message is skipped.
                Nfe.Configuracao.GravaConfiguracao()
                CarregaDadosGrid()
            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Nfe = Nothing
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub Voltar()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Binds the store's saved configurations to the grid and sizes the columns to their content.
    ''' </summary>
    Public Sub CarregaDadosGrid()
        Try
            If IsNothing(Nfe) Then Nfe = New cls_nfe

            Nfe.Configuracao.IdLojaCadastro = Idloja

            grdControlNfe.DataSource = Nfe.Configuracao.CarregaDadosConfig
            grdViewNfe.BestFitColumns()

            Nfe = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub SelecionaGrid()
        Try
            Dim dr As DataRow

            ' Only the Ambiente column is copied. When that changes the combo's selection, the
            ' SelectedIndexChanged handler reloads the remaining editors for that environment.
            If grdViewNfe.RowCount > 0 Then
                dr = grdViewNfe.GetFocusedDataRow()
                If Not IsNothing(dr) Then
                    cmbAmbiente.Text = dr("Ambiente").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are built before the data is bound, and the combo items are filled last.
    ''' </summary>
    Private Sub frm_nfe_config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaNfe()
        CarregaDadosGrid()
        DadosPadrao()
    End Sub
    Private Sub frm_nfe_config_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keys are ignored while the form is disabled. Otherwise F5 saves and Escape closes the
        ' form.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F5 Then GravaConfiguracao()
        If e.KeyCode = Keys.Escape Then Voltar()
    End Sub
    ''' <summary>
    ''' One handler filters key presses for both the number box and the series box through
    ''' SomenteNumeros.
    ''' </summary>
    Private Sub txtNumeroNFe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroNFe.KeyPress, txtNFeSerie.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaConfiguracao()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    Private Sub cmbAmbiente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAmbiente.SelectedIndexChanged
        CarregaDadosConfigSelecao()
    End Sub
    Private Sub grdControlNfe_Click(sender As Object, e As EventArgs) Handles grdControlNfe.Click
        SelecionaGrid()
    End Sub
    Private Sub grdControlNfe_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlNfe.KeyUp
        ' Arrow keys move the focused row, so the selection is read again once the key is
        ' released.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecionaGrid()
        End If
    End Sub

End Class
