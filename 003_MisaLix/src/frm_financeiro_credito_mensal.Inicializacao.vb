' Sets up the monthly credit form. The constructor builds the designer controls, then creates the
' shared helper forms and library objects, then the grid. IniciaForms and Inicializar each create
' a shared object only while it is still Nothing, so repeated calls reuse the existing instances.
' The constructor does not call Inicializar, so the financial objects exist only after a caller
' invokes it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports GwEnum

Partial Public Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm

    Dim PosicaoTextoCorpoMensagem As Integer = 0
    Dim filtroStatus As New Dictionary(Of String, Enuns.StatusCobrancaRecorrente)

    ''' <summary>
    ''' InitializeComponent runs first, so the designer controls exist before IniciaForms and
    ''' CriaGrid run.
    ''' </summary>
    Public Sub New()

        ' Inicia Tela
        InitializeComponent()
        'Iniciar Formularios
        IniciaForms()
        'Cria Grid
        CriaGrid()

    End Sub

    Public Sub IniciaForms()
        ' Any exception here is caught and ignored, so construction continues even if a helper
        ' cannot be created.
        Try
            'VARIAVEL DO FORMULARIO DE PROCURA GERAL
            If IsNothing(form_procura_geral) Then form_procura_geral = New frm_procura_geral_novo
            If IsNothing(form_selecao_plano_de_conta) Then form_selecao_plano_de_conta = New frm_seleciona_plano_conta
            If IsNothing(form_selecao_forma_recebimento_pagamento) Then form_selecao_forma_recebimento_pagamento = New frm_selecao_formas_recebimento
            If IsNothing(formPlanoReceitas) Then formPlanoReceitas = New GwFinanceiro.frm_selecao_plano_conta

            ' Dll para Uso Geral
            If IsNothing(cadastroDllGlobal) Then cadastroDllGlobal = New GwCadastro.Operacoes
            ' This runs on every call, so the store id is reassigned even when the object already
            ' existed.
            cadastroDllGlobal.Cliente.IdLoja = CInt(mdlLicenca.Idloja)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub Inicializar()
        Try
            ' Dll para Uso Geral de Financeiro
            If IsNothing(cobrancaR) Then cobrancaR = New GwFinanceiro.Operacoes.cls_financeiro_cobranca_recorrente
            If IsNothing(financeiroDll) Then financeiroDll = New GwFinanceiro.Financeiro(CLng(CodigoUsuarioAbertura), NomeUsuarioAbertura, True)
            If IsNothing(gestorLicenca) Then gestorLicenca = New GwGestorDll.AppEvraFen.Funcoes

        Catch ex As Exception
            ' Unlike IniciaForms, a failure here is shown to the user in a critical message box.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
