' Loads the default state of the billing form: it fills two search-option combo boxes, sets two
' date ranges to the current month up to today, hides some layout items and a tab page when a
' license flag is off, and shows the company name. Any exception is passed to GravaErroGeral
' instead of being rethrown.
Imports MisaLix.MisaLixService
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports GwDllEstoque.Produto
Imports GwDllEstoque
Imports DevExpress.XtraReports.UI
Imports GwDllEstoque.Cfop
Imports GwDllEstoque.CfopDAO
Imports GwDllEstoque.Nota
Imports MisaLix.wsSpedSuporte
Imports DevExpress.Data.Helpers

Partial Public Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CarregaDadosPadroes()
        Try


            ' Clearing first means a repeat call does not duplicate the options.
            cmbOpcaoProcuraOrcamento.Properties.Items.Clear()
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Nome Fantasia")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Razão Social")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Nº Orçamento")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Consultor")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Data Operação")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Data Competência")
            cmbOpcaoProcuraOrcamento.Properties.Items.Add("Cpf/Cnpj")
            ' The default search option is the first entry in the list.
            cmbOpcaoProcuraOrcamento.Text = "Nome Fantasia"

            ' Same list as above, plus "Operador Financeiro" and "Data Faturado", giving nine
            ' options.
            cmbOpcaoFaturamento.Properties.Items.Clear()
            cmbOpcaoFaturamento.Properties.Items.Add("Nome Fantasia")
            cmbOpcaoFaturamento.Properties.Items.Add("Razão Social")
            cmbOpcaoFaturamento.Properties.Items.Add("Nº Orçamento")
            cmbOpcaoFaturamento.Properties.Items.Add("Consultor")
            cmbOpcaoFaturamento.Properties.Items.Add("Operador Financeiro")
            cmbOpcaoFaturamento.Properties.Items.Add("Data Operação")
            cmbOpcaoFaturamento.Properties.Items.Add("Data Competência")
            cmbOpcaoFaturamento.Properties.Items.Add("Data Faturado")
            cmbOpcaoFaturamento.Properties.Items.Add("Cpf/Cnpj")
            cmbOpcaoFaturamento.Text = "Nome Fantasia"

            ' The first of the current month, built from its parts so the culture does not matter.
            dtpInicialOrcamento.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, 1)
            ' `.Date` drops the time, so on the 17th the range runs from the 1st to the 17th at
            ' midnight.
            dtpFinalOrcamento.EditValue = DateTime.Now.Date

            ' The billing range is set separately but to the same values.
            dtpInicialFaturamento.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, 1)
            dtpFinalFaturamento.EditValue = DateTime.Now.Date


            'CONTROLE FRANQUIA MISALIX
            If ConfiguracaoSistema.DadosGw.LicencaControleGw = False Then
                ' When the flag is True, nothing here changes these controls, so they keep their
                ' designer visibility.
                lciManutencao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciRevenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                pagGw.Visible = False
            End If


            lblEmpresa.Caption = NomeFantasia


        Catch ex As Exception
            ' An error partway through leaves the later controls unset.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
