' Holds the form's setup: the business and registry helper objects it works with, a constructor
' that builds the designer controls, and disposal that releases those controls before the base
' form cleans up.
Imports DevExpress.XtraReports.UI
Imports MisaLix.Financeiro
Imports MisaLix.Utilitarios
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ACBrFramework.Sped.Registros
Imports ACBrFramework.Sped.Fiscal
Imports ACBrFramework.Sintegra
Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declarações Iniciais"
    ''' <summary>
    ''' These initializers run when the form is created, after the base constructor and before
    ''' InitializeComponent, so every helper exists before any control is built.
    ''' </summary>
    Private Utilitarios As New cls_utilitarios
    Private Financeiro As New cls_financeiro_contas
    Private Fornecedor As New cls_cadastro_fornecedor
    Private clientes As New cls_cadastro_cliente
    Private Banco As New cls_cadastro_bancos
    Private funcionarios As New cls_cadastro_operadores
    Private recebimento As New cls_cadastro_formas_recebimento
    Private AcbrBoleto As New ACBrFramework.CNIEE.ACBrCNIEE
    Private Sintegra As New ACBrSintegra


#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
