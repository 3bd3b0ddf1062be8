' Windows form that records a numbered range as unused through cls_nfe, and lists the ranges
' already recorded for the store in Idloja. On load it clears the inputs, builds the grid columns
' and fills the grid from cls_nfe. Saving starts from the F5 key, from Enter in the reason field
' or from the save button. Saving validates the inputs, asks for confirmation and passes the
' range, series and reason to cls_nfe. On success it clears the inputs and reloads the list. The
' cls_nfe and cls_utilitarios instances are created only when needed and set to Nothing after use,
' so each save or reload starts with new objects.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports System.Data

Public Class frm_nfe_inutilizacao
    Dim nfe As cls_nfe
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Empties the four inputs and puts the cursor back in the first field; it runs on load and
    ''' again after each successful save.
    ''' </summary>
    Sub NovoForm()

        Try

            txtInicial.Text = ""
            txtFinal.Text = ""
            txtSerie.Text = ""
            txtMotivo.Text = ""
            txtInicial.Select()

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every check shows a message, focuses the field at fault and exits before anything is sent,
    ''' so the confirmation prompt is reached only when all inputs are valid.
    ''' </summary>
    Sub GravaInutilizacao()

        Try

            If Not IsNumeric(txtInicial.Text) Then
                MsgBox("Necessário informar o numero inicial,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtInicial.Focus()
                Exit Sub
            End If

            ' The text is compared numerically here, so an entry of 0 passes IsNumeric above but
            ' is rejected by this check.
            If txtInicial.Text <= 0 Then
                MsgBox("Necessário informar o numero inicial,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtInicial.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtFinal.Text) Then
                MsgBox("Necessário informar o numero final,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtFinal.Focus()
                Exit Sub
            End If

            If txtFinal.Text <= 0 Then
                MsgBox("Necessário informar o numero final,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtFinal.Focus()
                Exit Sub
            End If


            If Not IsNumeric(txtSerie.Text) Then
                MsgBox("Necessário informar a série,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtSerie.Focus()
                Exit Sub
            End If

            If txtSerie.Text <= 0 Then
                MsgBox("Necessário informar a série,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtSerie.Focus()
                Exit Sub
            End If

            ' Spaces are trimmed and accents removed before the length is checked. For example, a
            ' 16-character reason with two leading spaces is cut to 14 and refused, and the
            ' cleaned text is written back to the box.
            txtMotivo.Text = Trim(RemoveAcentos(txtMotivo.Text))
            If Len(txtMotivo.Text) < 15 Then
                MsgBox("Mínimo de 15 caracteres para o motivo,operação cancelada!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Gw")
                txtMotivo.Focus()
                Exit Sub
            End If

            ' The default button is No, so pressing Enter at this prompt cancels the save.
            If MsgBox("Você confirma a inutilização desta sequência?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub

            ' Disabling the form makes the KeyDown handler ignore F5 and Esc, so the user cannot
            ' start a second save or close the form while this one is running.
            Me.Enabled = False

            If IsNothing(nfe) Then nfe = New cls_nfe
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            ' The progress bar is set up on this form and then handed to cls_nfe, so cls_nfe works
            ' with this same bar while the request runs.
            utilitarios.BarraProgressoInicializa(Me)
            nfe.UtilitarioBarra = utilitarios

            nfe.Indentificacao.IdLojaCadastro = Idloja

            nfe.InutilitacaoInicio = Me.txtInicial.Text
            nfe.InutilizacaoFinal = Me.txtFinal.Text
            nfe.InutilizacaoSerie = Me.txtSerie.Text
            nfe.InutilizacaoMotivo = txtMotivo.Text

            Try

                ' Any exception from this call goes to the inner Catch below, which shows
                ' ex.Message to the user instead of logging it through MdErroGeral.
                nfe.InutilizacaoNFe()

                utilitarios.BarraProgressoFecha()

                Me.Enabled = True

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Gw")
                NovoForm()
                ' The list reload reuses the nfe instance that already exists and sets it to
                ' Nothing when it finishes.
                CarregaListaInutilizacao()

            Catch ex As Exception
                ' On failure the bar is closed and the form is enabled again before the message
                ' appears. Exit Sub then skips the cleanup that follows the inner Try.
                utilitarios.BarraProgressoFecha()
                utilitarios = Nothing
                Me.Enabled = True
                nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Me.Enabled = True
            utilitarios = Nothing
            nfe = Nothing
        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adds the nine grid columns, from Data through Justificativa. Only the first column passes
    ''' True as the third argument, and its later flags also differ from those of the other columns.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, True, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Ambiente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Série", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Inicial", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Final", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Nº Protocolo", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Msg Sefaz", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNfe, grdControlNfe, False, "Justificativa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The grid sector is set before CarregaFonteGrid is called for this view. The helper
            ' is then released, so GravaInutilizacao later creates its own.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.NFE_GESTOR_INUTILIZACAO
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            utilitarios.CarregaFonteGrid(Me.grdViewNfe)
            utilitarios = Nothing

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid to the list that cls_nfe returns for the store in Idloja, then fits the
    ''' column widths to the loaded rows. On failure it shows the message and clears the nfe
    ''' instance.
    ''' </summary>
    Sub CarregaListaInutilizacao()
        Try
            If IsNothing(nfe) Then nfe = New cls_nfe
            nfe.Indentificacao.IdLojaCadastro = Idloja

            Try
                Me.grdControlNfe.DataSource = nfe.CarregaListaInutilizacao()
                Me.grdViewNfe.BestFitColumns()
            Catch ex As Exception
                nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            nfe = Nothing
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Columns are built before the data source is assigned, so the first load fills the structure
    ''' that CriaEstruturaGrid has just set up.
    ''' </summary>
    Private Sub frm_nfe_inutilizacao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        NovoForm()
        CriaEstruturaGrid()
        CarregaListaInutilizacao()

    End Sub
    Private Sub frm_nfe_inutilizacao_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' This check blocks the keyboard shortcuts while a save has the form disabled.
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            GravaInutilizacao()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter in the reason field saves, so a user can type the reason and confirm without
    ''' reaching for the mouse.
    ''' </summary>
    Private Sub txtMotivo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtMotivo.KeyDown

        If e.KeyCode = Keys.Enter Then
            GravaInutilizacao()
        End If

    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick

        VoltaTela()

    End Sub

    ''' <summary>
    ''' One handler serves all three numeric fields. The character that SomenteNumeros returns
    ''' replaces the typed key, and any exception is ignored, so typing never shows an error.
    ''' </summary>
    Private Sub txtInicial_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInicial.KeyPress, txtSerie.KeyPress, _
                                                                                                           txtFinal.KeyPress

        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The toolbar button goes through the same validation and confirmation as the F5 and Enter
    ''' keys.
    ''' </summary>
    Private Sub btnGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick

        GravaInutilizacao()

    End Sub

End Class
