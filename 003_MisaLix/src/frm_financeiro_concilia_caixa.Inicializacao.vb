' Declares the form's per-instance state: helper objects for reconciliation, payment methods,
' banks, suppliers, clients, operators and accounts, each created when the form is constructed,
' plus two Boolean flags and five public strings. The constructor builds the designer controls.
' Dispose frees the designer's component container before the base form's own cleanup.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraSpellChecker
Imports DevExpress.Utils
Imports System.Drawing.Printing

Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Dim Conciliacao As New cls_financeiro_conciliacao_caixa
    Dim FormaRecebimento As New cls_cadastro_formas_recebimento
    Dim Utilitarios As New cls_utilitarios
    Dim Banco As New cls_cadastro_bancos
    ''' <summary>
    ''' Both flags start as False on every new form instance.
    ''' </summary>
    Dim ParaEventoGridLancamento As Boolean = False
    Dim ParaEventoGridLancamentoPagamentos As Boolean = False
    ''' <summary>
    ''' These public fields start as empty strings, not Nothing.
    ''' </summary>
    Public IdFormaRecebimento As String = ""
    Public PlanoConta1 As String = ""
    Public PlanoConta2 As String = ""
    Public PlanoConta3 As String = ""
    Public PlanoConta4 As String = ""

    Dim Fornecedores As New cls_cadastro_fornecedor
    Dim Clientes As New cls_cadastro_cliente
    Dim Operadores As New cls_cadastro_operadores

    Dim Financeiro As New cls_financeiro_contas

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form's Dispose still runs if releasing the components
        ' throws.
        Try
            ' Components are released only when disposing explicitly, not during finalization, and
            ' only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
