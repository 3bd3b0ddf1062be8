' A tax-category editing form built on a DevExpress XtraForm. Dispose frees the designer's
' component container before the base form's own disposal. The fields hold the layout, tab and
' editor controls, including an interstate ICMS tab with a checkbox, two rate text boxes and two
' rate combos. The form also creates its own child forms, helper objects and a GrupoTributacao
' when it is constructed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' Components are released only on explicit disposal, and only when the container was
            ' actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind directly to these controls' events.
    ''' </summary>
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlIPI As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents abaIcmsInterestadual As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl7 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkInterEstadual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtInterEstadualAliquotaPobreza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboInterEstadualAliquotaEnvolvida As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtInterEstadualAliquotaInterna As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboInterEstadualAliquotaProvisoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Field initializers run before the constructor body, so every instance of this form gets its
    ''' own child forms before InitializeComponent.
    ''' </summary>
    Dim formIcmsCupomFiscal As frm_IcmsCupomFiscal = New frm_IcmsCupomFiscal()
    Dim formPisCupomFiscalAliquota As frm_PisAliquota = New frm_PisAliquota()
    Dim formCofinsAliquota As frm_CofinsAliquota = New frm_CofinsAliquota()
    Dim formIpiAliquota As frm_ipiCupomFiscal = New frm_ipiCupomFiscal()

    ''' <summary>
    ''' Starts True, so Simples Nacional is assumed until something sets it otherwise.
    ''' </summary>
    Dim RegimeSimplesNacional As Boolean = True

    ''' <summary>
    ''' Public and created up front, so outside code finds a non-Nothing group right after
    ''' construction.
    ''' </summary>
    Public GrupoFiscal As GrupoTributacao = New GrupoTributacao()
    Dim cadastroRegimeTributario As cls_regime_tributario = New cls_regime_tributario
    ''' <summary>
    ''' Three separate instances, so each keeps its own state.
    ''' </summary>
    Dim formBcIcms As frm_nfe_bc = New frm_nfe_bc
    Dim formBcPis As frm_nfe_bc = New frm_nfe_bc
    Dim formBcCofins As frm_nfe_bc = New frm_nfe_bc
    Dim cfop As cls_Cfop
    Dim utilitarios As cls_utilitarios

    ''' <summary>
    ''' The controls exist only after InitializeComponent, so any code that touches them must run
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
