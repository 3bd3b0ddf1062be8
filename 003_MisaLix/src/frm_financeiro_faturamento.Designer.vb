<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Realizados As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_Lancamento As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_FaturamentoFinalizados As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblNumeroOrcamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblRazao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFantasia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCnpj As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblConsultor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblRevenda As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciRevenda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grupoNovoRecebimento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblValorPendente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValorLancado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAcrescimo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValorManutencao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciManutencao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlLancamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLancamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovoForm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAdicionaRecebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlteraBanco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoExcluiRecebimento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAlterarPlanoConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFinalizarOrcamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAlterarRecebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoAlteracao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluirRecebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFinalizarFaturamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCancelarOrcamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoCancelaOrcamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pagGw As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents dtpDataCompetencia As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataCompetencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravaCompentencia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBotaoGravaCompetencia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmbOpcaoProcuraOrcamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCriterioOrcamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFinalOrcamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicialOrcamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataInicialOrcamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinalOrcamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterioOrcamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcuraOrcamentos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlOrcamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewOrcamentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlProdutoOrcamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoOrcamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dtpFinalFaturamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpInicialFaturamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbOpcaoFaturamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicialFaturado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinalFaturado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcuraFaturamento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCriterioFaturamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutoFaturamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoFaturamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlOrcamentoFaturado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewOrcamentoFaturado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlFaturamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFaturamento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancelaFaturamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoCancelarFaturamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirOrcamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirFaturamento As DevExpress.XtraBars.BarButtonItem
End Class
