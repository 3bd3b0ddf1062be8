' Drives a DevExpress form that looks up a customer's license record by code. Setup selects the
' license tab, and the license grid gets one column per feature, whose font is loaded through a
' helper object that is created on demand and released after use. A customer code either comes
' from the shared search dialog or is typed in. A lookup builds a fresh licenca object, binds its
' result to the grid and copies its customer, date, value and license fields into labels, and any
' failure clears the screen. Outer errors go to GravaErroGeral with the VB Err number and
' description plus the exception.
Imports DevExpress.XtraEditors
Imports MisaLix.CadastroClientes
Imports MisaLix.WebServices

Partial Public Class frm_gw_controle_sistema
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CRIA FORMULÁRIO"
    ''' <summary>
    ''' Sets the grid-font sector in the shared ConfiguracaoSistema settings to this screen's value,
    ''' then opens the customer-license tab and places the cursor in the customer code box so typing
    ''' can start at once.
    ''' </summary>
    Sub NovoForm()
        Try
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.GESTO_SISTEMA_GW
            tab_DadosLicenca.SelectedTabPage = Aba_LicencaCliente
            txtCodigoCliente.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "CRIA ESTRUTURA GRID"
    ''' <summary>
    ''' Adds the license grid's columns one CriaColunaGridGeral call at a time, all against the same
    ''' view and control pair. The "Pc" call differs from the rest in its third argument, its
    ''' Numeric format type and several flags after the 0. The remaining calls, from "Back Office
    ''' Light" to "Bilheteiro", pass identical settings and differ only in caption.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, True, "Pc", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Back Office Light", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Back Office Completo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Mesa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Mesa Lançamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Cartão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Cartão Lançamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Delivery", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Delivery Lançamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Balcão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Mult-Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Tablet", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "GwFast", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Micro Terminal", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Consulta Preço", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Orçamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Prestação de Serviço", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Controle de Reserva", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "Bilheteiro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' utilitarios is created only when it is Nothing, so a helper object built elsewhere
            ' is reused rather than replaced.
            If IsNothing(utilitarios)
                utilitarios = New cls_utilitarios
            End If

            ' Applies the configured font to the grid view after every column exists, so the new
            ' columns also get the font settings.
            utilitarios.CarregaFonteGrid(grdViewLicenca)
            ' Releasing the helper here means the next call to this routine builds a new one
            ' through the check above.
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "CONSULTA CLIENTE"
    ''' <summary>
    ''' Prepares the shared search dialog for this screen: the sector says the customer register is
    ''' searched and the form value says this license manager asked for it. Both must be set before
    ''' ShowDialog, because the dialog is opened without arguments.
    ''' </summary>
    Sub ConsultaCliente()
        Try
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.GESTOR_LICENCA_GW
            ' ShowDialog is modal and uses the form's default instance, so the next line only runs
            ' after the user closes the search.
            frm_procura_geral_novo.ShowDialog()
            txtCodigoCliente.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "PESQUISA CLIENTE"
    ''' <summary>
    ''' Loads one customer's license data only when the code box holds something IsNumeric accepts.
    ''' For example, "125" goes through the lookup, while "" or "abc" falls to the else branch and
    ''' clears the whole screen, including the box itself.
    ''' </summary>
    Sub PesquisaCliente()
        Try
            If IsNumeric(txtCodigoCliente.Text)
                ' A licenca left over from an earlier run is reused; otherwise a new gestor object
                ' is created for this lookup.
                If IsNothing(licenca) Then
                    licenca = New cls_gw_sistema_gestor
                End If

                ' Any failure in the lookup or while reading its results, such as a code with no
                ' matching customer, ends in this inner Catch. There it is not sent to
                ' GravaErroGeral: licenca is released, the screen is cleared and the routine ends.
                Try
                    ' The code and the store id must be set before ConsultaCliente runs, because
                    ' the query uses both. The text is assigned to the property as it stands.
                    licenca.CodigoCliente = txtCodigoCliente.Text
                    licenca.IdLojaCadastro = mdllicenca.Idloja
                    ' The query's return value becomes the grid's data source. The label lines
                    ' below read the Cliente, Datas, Valores and Licenca members only after this
                    ' call, so they show the customer just queried.
                    grdControlLicenca.DataSource = licenca.ConsultaCliente()
                    lblFantasia.Text = licenca.Cliente.Fantasia
                    lblRazao.Text = licenca.Cliente.Razao
                    lblConsultor.Text = licenca.Cliente.NomeConsultor
                    lblDataVenda.Text = licenca.Datas.DataVenda
                    lblDiaPagamento.Text = licenca.Datas.DiaVencimento
                    ' The maintenance value is passed through FormataMoedaBrasil2CasasDecimais for
                    ' display. The other labels receive their values unformatted.
                    lblValorManutencao.Text = FormataMoedaBrasil2CasasDecimais(licenca.Valores.ValorManutencao)
                    lblVencimentoSoftware.Text = licenca.Licenca.VencimentoLicenca
                    lblRevenda.Text = licenca.Cliente.FantasiaRevenda
                    lblChave.Text = licenca.Licenca.ChaveSistema
                    lblStatus.Text = licenca.Cliente.StatusCliente
                    ' Releasing licenca after the labels are filled means every successful search
                    ' starts from a newly created object.
                    licenca = Nothing
                Catch ex As Exception
                    licenca = Nothing
                    LimpaCadastro()
                    Exit Sub
                End Try
            Else
                ' A non-numeric code resets every label, the grid and the code box, rather than
                ' keeping the previous customer on screen.
                LimpaCadastro()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "LIMPA CADASTRO"
    ''' <summary>
    ''' Returns the screen to its empty state and is used both for an invalid code and for a failed
    ''' lookup. It also blanks txtCodigoCliente, so whatever the user typed is discarded.
    ''' </summary>
    Sub LimpaCadastro()
        Try
            txtCodigoCliente.Text = ""
            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblConsultor.Text = ""
            lblDataVenda.Text = ""
            lblDiaPagamento.Text = ""
            lblValorManutencao.Text = ""
            lblVencimentoSoftware.Text = ""
            lblRevenda.Text = ""
            lblChave.Text = ""
            lblStatus.Text = ""
            ' Unbinding the data source empties the grid without removing the columns built by
            ' CriaEstruturaGrid.
            grdControlLicenca.DataSource = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

End Class
