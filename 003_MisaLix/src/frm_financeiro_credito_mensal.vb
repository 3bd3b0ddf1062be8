' Declares the editor controls of a DevExpress XtraForm and the layout items, groups and tabs that
' position them. It also holds private fields for helper objects of the types declared below.
' Nothing here creates or wires any of these, so each field is Nothing until it is assigned.
Imports DevExpress.XtraEditors

Imports GwEnum.Enuns
Imports GwUtilitarios.cls_gw_sistema_mensagem

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses,
    ''' and Friend makes the controls reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents txtConfigFormaRecebimento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtConfigEspecie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciTxtEspecie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tcEmail As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabFaturamento As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtCorpoMensagem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabAviso As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtAssuntoEmailAviso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCorpoMensagemAviso As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each date, combo and check editor is paired with a LayoutControlItem, which places it inside
    ''' the layout control.
    ''' </summary>
    Friend WithEvents dtDataContrato As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboContrato As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciContrato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataContrato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtDataRenovacao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciDataRenovacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkDesativa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCobrar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciCobrarManutencao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDesativar As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Class-level Dim declares Private fields, so only this class can see these helpers, and none
    ''' of them is created here.
    ''' </summary>
    Dim financeiro As cls_financeiro_contas
    Dim cliente As cls_cadastro_cliente
    Dim comissao As cls_orcamento_comissao
    Dim utilitarios As cls_utilitarios
    Dim etiquetas As cls_cadastro_etiquetas
    Dim email As cls_email_padrao
    Dim cobrancaR As GwFinanceiro.Operacoes.cls_financeiro_cobranca_recorrente
    Dim contratos As cls_gw_sistema_gestor
    Dim formPlanoReceitas As GwFinanceiro.frm_selecao_plano_conta
    ''' <summary>
    ''' Because it is typed Object, this field can hold any control or value without a cast, and it
    ''' starts as Nothing.
    ''' </summary>
    Dim campoTextoFocado As Object

End Class
