Partial Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnPesquisaOperador As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboOpcaoPesquisaOperador As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtPalavraPesquisaOperador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents bsItemCamposObrigatorios As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnAdicionaCargoOperador As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Aba_Contatos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents layoutControlCadastroOperadores As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupCadastroOperadores As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemTabsCadastroOperadores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemListaOperadores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlGroupPesquisa As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemCboOpcao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemtxtCriterio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

End Class
