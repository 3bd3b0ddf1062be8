' Builds the support-manager form's grids and default field values, and runs its load sequence.
' CriaGrid defines the columns of five grids: pending attendances, pending service orders,
' training groups, service orders and feedback. It then attaches editors to some columns by
' position. NovoFomLoad runs the load: it shows the feedback tab, applies defaults through
' DadosPadroes, clears the search criterion and then calls the grid loaders, ending with focus and
' tab selection. CriaGrid is not called from NovoFomLoad. VoltaTela clears the form, hides it and
' returns focus to the main form. Every method catches any exception and shows its message in a
' critical message box titled "Gw".
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports GwUtil
Imports MisaLix.mdl_formularios

Partial Public Class frm_suporte_gestor
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos_"

    ''' <summary>
    ''' Adds columns one field at a time through CriaColunaGridGeral, passing the view, its control,
    ''' the data field name, a FormatType, a caption and a summary type, among other settings. In
    ''' each grid only the first call passes True as the third argument. Each grid ends with
    ''' BestFitColumns, which sizes the columns to their content. If any call throws, the Catch
    ''' shows the message and the grids after that point are left without their columns.
    ''' </summary>
    Public Sub CriaGrid()
        Try

            ' The check editor stores 1 when ticked and 0 when cleared, so the bound field holds
            ' those numbers rather than True/False. This single instance is shared by the training
            ' and feedback grids.
            Dim edtcheck As New RepositoryItemCheckEdit With {.ValueChecked = 1, .ValueUnchecked = 0}
            ' Forces typed text to upper case. It is attached below to two feedback columns.
            Dim edtMaiusculo As New RepositoryItemTextEdit With {.CharacterCasing = CharacterCasing.Upper}

            'GRID DE PRE-ATENDIMENTO QUE AINDA NAO CHAMOU O CLIENTE
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, True, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nº Atendimento", SummaryItemType.Count, True, True, 0)
            ' The pending-attendance grid follows the layout of its numero_os column: each
            ' remaining field passes False as the third argument and SummaryItemType.Sum.
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Razão Social", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "nome_operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Técnico", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "datahora_iniciado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Inicio Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "sub_modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sub-Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "sistema", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sistema", SummaryItemType.Sum, False, True, 0)
            ' Fits column widths to the captions and any rows already present.
            ' CarregaGrupoTreinamento fits its grid again after binding, so widths follow the
            ' loaded data.
            grdViewPendente.BestFitColumns()

            ' The pending-service-order grid repeats the pending-attendance layout. It reads the
            ' technician from nome_tecnico and adds a datahora_previsao column.
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, True, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nº Atendimento", SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Razão Social", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "nome_tecnico", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Técnico", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "datahora_iniciado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Inicio Atendimento", SummaryItemType.Sum, False, True, 0)
            ' The forecast date is shown with FormatType.Custom, like the start date-time column.
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "datahora_previsao", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Data Previsão", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "sub_modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sub-Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOsPendente, grdControlOsPendente, False, "sistema", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sistema", SummaryItemType.Sum, False, True, 0)
            grdViewOsPendente.BestFitColumns()

            ' The first column of the training grid is the "excluido" field, used as the tick box.
            ' The grid shows just this column and the title.
            CriaColunaGridGeral(grdViewGrupoTreinamento, grdControlGrupoTreinamento, True, "excluido", FormatType.Custom, True, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Check", SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewGrupoTreinamento, grdControlGrupoTreinamento, False, "titulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Treinamento", SummaryItemType.Sum, False, True, 0)
            ' Columns(0) is the "excluido" column added just above, so this line depends on that
            ' column staying first. The editor writes 1 or 0 into the field.
            grdViewGrupoTreinamento.Columns(0).ColumnEdit = edtcheck
            grdViewGrupoTreinamento.BestFitColumns()

            ' The service-order grid passes GroupFooterShowMode.VisibleAlways for its first three
            ' columns, numero_os, feed_texto and feed_estrela, with Count summaries. The remaining
            ' columns use VisibleIfExpanded with Sum.
            CriaColunaGridGeral(grdViewOs, grdControlOs, True, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleAlways, "Nº Os", SummaryItemType.Count, True, True, 0)
            ' feed_texto and feed_estrela pass False as the tenth argument, where the other
            ' columns of this grid pass True.
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "feed_texto", FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleAlways, "FeedBack", SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "feed_estrela", FormatType.None, False, True, "", True, False, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleAlways, "Nivel Atendimento", SummaryItemType.Count, True, True, 0)
            ' The client code uses a numeric format. The customer, technician, time and text
            ' columns that follow share the same settings.
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "codigo_cliente", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Código Cliente", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Fantasia", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Razão Social", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "nome_tecnico", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Técnico", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "datahora_iniciado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Inicio Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "datahora_finalizado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Final Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "tempo_atendimento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Tempo Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "solucao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solução", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewOs, grdControlOs, False, "motivo_remocao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Motivo Remoção", SummaryItemType.Sum, False, True, 0)
            ' Sizes the service-order columns after all of them are defined.
            grdViewOs.BestFitColumns()

            ' The feedback grid starts with the "excluido" tick column, followed by numero_os.
            ' Both use VisibleAlways footers with Count summaries.
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, True, "excluido", FormatType.Custom, True, True, "", True, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleAlways, "Check", SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleAlways, "", SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "codigo_cliente", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "nome_tecnico", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "datahora_iniciado", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "Fim Atendimento", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "datahora_finalizado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "ocorrencia", FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "solucao", FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "feed_datahora", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "feed_datahora_envio", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "feed_nome_operador_envio", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFeedBack, grdControlFeedBack, False, "feed_enviado", FormatType.None, True, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False, True, 0)
            ' The column positions used below come from the call order above. With one column
            ' appended per call, index 0 is excluido, 10 is ocorrencia and 11 is solucao. Adding,
            ' removing or reordering a CriaColunaGridGeral call moves the editors onto other
            ' columns.
            grdViewFeedBack.Columns(0).ColumnEdit = edtcheck
            ' The upper-case editor goes on index 10, the ocorrencia column counted from excluido
            ' at 0.
            grdViewFeedBack.Columns(10).ColumnEdit = edtMaiusculo
            ' Index 11 is the solucao column, which gets the same upper-case editor.
            grdViewFeedBack.Columns(11).ColumnEdit = edtMaiusculo
            ' Sizes the feedback columns once the editors are in place.
            grdViewFeedBack.BestFitColumns()

        Catch ex As Exception
            ' The exception is swallowed after the message is shown, so the caller continues with
            ' whatever grids were completed.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Fills combo lists and sets date and time fields to values based on the current date. It then
    ''' lets OcultaCamposProcura act on the default search option.
    ''' </summary>
    Public Sub DadosPadroes()
        Try
            ' The lists are cleared before they are filled, so running this method again does not
            ' duplicate the combo entries.
            cboTipoOs.Properties.Items.Clear()
            cboTipoOs.Properties.Items.Add("VINCULADA")
            cboTipoOs.Properties.Items.Add("AVULSA")
            ' The default text matches the first item added, "VINCULADA".
            cboTipoOs.Text = "VINCULADA"

            ' Date is the current day at midnight, so the forecast date starts as today with no
            ' time part.
            dtpPrevisao.EditValue = DateTime.Now.Date

            ' A DateTime mask with "HH:mm" lets the user edit only a 24-hour hour and minute.
            ' UseMaskAsDisplayFormat shows the value in that same form when the editor is not
            ' focused.
            txtHoraPrevisao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
            txtHoraPrevisao.Properties.Mask.EditMask = "HH:mm"
            txtHoraPrevisao.Properties.Mask.UseMaskAsDisplayFormat = True
            ' The full current date-time is assigned, but only its hour and minute are displayed
            ' through the mask. At 14:05, for example, the field shows "14:05".
            txtHoraPrevisao.EditValue = DateTime.Now

            ' The search period starts and ends on today's date, giving a one-day range by
            ' default.
            dtpInicial.EditValue = DateTime.Now.Date
            dtpFinal.EditValue = DateTime.Now.Date

            ' These are the search options offered by cboOpcaoProcura. Code that reads the option
            ' compares against these exact strings, so changing a label here changes what that
            ' code sees.
            cboOpcaoProcura.Properties.Items.Clear()
            cboOpcaoProcura.Properties.Items.Add("Por Período")
            cboOpcaoProcura.Properties.Items.Add("Data Feed Back")
            cboOpcaoProcura.Properties.Items.Add("Nº Os")
            cboOpcaoProcura.Properties.Items.Add("Fantasia")
            cboOpcaoProcura.Properties.Items.Add("Razão")
            cboOpcaoProcura.Properties.Items.Add("NomeTénico")
            cboOpcaoProcura.Properties.Items.Add("Feeds Respondidos")
            ' The default option is set before OcultaCamposProcura runs, so that call sees "Por
            ' Período".
            cboOpcaoProcura.Text = "Por Período"
            ' Called last so it works with the freshly filled option list and the selected
            ' default.
            OcultaCamposProcura()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: defaults and the cleared criterion are in place before the grid loaders
    ''' run, and focus and tab selection come after all data is loaded. An exception at any step
    ''' shows a message and skips the steps after it.
    ''' </summary>
    Public Sub NovoFomLoad()
        Try

            ' The feedback tab is made visible on every load.
            abaFeedBack.Visibility = LayoutVisibility.Always
            ' DadosPadroes goes first so the combos, dates and time mask hold their defaults
            ' before anything reads them.
            DadosPadroes()
            NovoForm()
            ' The loaders run in sequence, each filling its own grid.
            CarregaAtendimentoPendente()
            CarregaOsPendente()
            CarregaGrupoTreinamento()
            CarregaGridFeed()
            OcultaCamposOsAvulsa()
            ' Brings this form to the front once all grids are loaded.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            ' Opens on the pending-attendance tab, whichever tab was selected before.
            abaGeral.SelectedTabPage = abaAtendimentoPendente

        Catch ex As Exception
            ' Steps after the failing call are skipped; the form stays as far as it got.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the training list grouped by title for the current store and binds it to the training
    ''' grid.
    ''' </summary>
    Public Sub CarregaGrupoTreinamento()
        Try

            ' A fresh cls_sistema_suporte instance is created for this call and stored in the
            ' form-level suporte field.
            suporte = New cls_sistema_suporte
            ' The store id is converted with CDbl. If Idloja cannot be converted, an exception is
            ' raised and handled by the Catch.
            suporte.IdLojaCadastro = CDbl(Idloja)
            ' The grouping option GRUPO_TREINAMENTO_AGRUPADO_TITULO asks for the list grouped by
            ' title. The returned list becomes the grid's data source.
            grdControlGrupoTreinamento.DataSource = suporte.CarregaListagemGrupoTreinamento(TipoAgrupamentoGrupoTreinamento.GRUPO_TREINAMENTO_AGRUPADO_TITULO)
            grdViewGrupoTreinamento.BestFitColumns()
            ' suporte is reset on both the success and the failure path, so the field does not
            ' keep this instance after the call.
            suporte = Nothing

        Catch ex As Exception
            ' The instance is released before the message is shown, matching the success path.
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the search criterion for a new lookup.
    ''' </summary>
    Public Sub NovoForm()
        Try
            ' An empty criterion leaves the search box blank each time the form loads.
            txtCriterio.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves this form: clears its fields, hides it and returns focus to the main form.
    ''' </summary>
    Public Sub VoltaTela()
        Try
            ' Fields are cleared before hiding, so the form is empty the next time it is shown.
            LimparCampos()
            ' Hide keeps the form instance and its grids, unlike Close, so the same form can be
            ' shown again later.
            Me.Hide()
            ' Focus goes to the default instance of frm_principal through My.Forms.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(My.Forms.frm_principal)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

End Class
