' Holds the form's working fields and a constructor that only builds its controls; the
' helper-object fields start as Nothing.
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI


Partial Public Class frm_financeiro_faturamento


    Dim utilitarios As cls_utilitarios
    Dim orcamento As cls_orcamento
    Dim faturamento As cls_financeiro_faturamento
    Dim FormaRecebimento As cls_cadastro_formas_recebimento
    Dim ParaEventoGridLancamento As Boolean = False
    Dim ParaEventoGridLancamentoPagamentos As Boolean = False
    Dim Banco As cls_cadastro_bancos
    Public CadastroSetorCredor As SetorCadastro
    ''' <summary>
    ''' These public strings start empty rather than Nothing, so they can be compared or
    ''' concatenated before being assigned.
    ''' </summary>
    Public IdFormaRecebimento As String = ""
    Public PlanoConta1 As String = ""
    Public PlanoConta2 As String = ""
    Public PlanoConta3 As String = ""
    Public PlanoConta4 As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


End Class
