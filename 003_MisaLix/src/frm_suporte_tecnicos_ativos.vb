Imports DevExpress.XtraBars

''' <summary>
''' The store's support technicians (gw_suporte_operadores) with their status and last call; the one
''' under the cursor is put on duty (LIVRE) or taken off (AUSENTE).
''' </summary>
Public Class frm_suporte_tecnicos_ativos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RibbonControl1 As New Ribbon.RibbonControl
    Friend WithEvents btnAtivar As New BarButtonItem With {.Caption = "Ativar", .Name = "btnAtivar"}
    Friend WithEvents btnDesativar As New BarButtonItem With {.Caption = "Desativar", .Name = "btnDesativar"}
    Friend WithEvents btnAtualizar As New BarButtonItem With {.Caption = "Atualizar (F5)", .Name = "btnAtualizar"}
    Friend WithEvents btnVoltar As New BarButtonItem With {.Caption = "Voltar (Esc)", .Name = "btnVoltar"}
    Friend grdControlTecnicos As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
    Friend grdViewTecnicos As New DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        Text = "Técnicos do Suporte"
        Dim pagina As New Ribbon.RibbonPage With {.Text = "Técnicos"}
        Dim grupo As New Ribbon.RibbonPageGroup With {.Text = "Técnicos", .ShowCaptionButton = False}
        For Each botao As BarItem In {btnAtivar, btnDesativar, btnAtualizar, btnVoltar}
            RibbonControl1.Items.Add(botao)
            grupo.ItemLinks.Add(botao)
        Next
        pagina.Groups.Add(grupo)
        RibbonControl1.Pages.Add(pagina)
        grdControlTecnicos.MainView = grdViewTecnicos
        grdViewTecnicos.GridControl = grdControlTecnicos
        grdViewTecnicos.OptionsBehavior.Editable = False
        Controls.Add(grdControlTecnicos)
        Controls.Add(RibbonControl1)
        KeyPreview = True
        Size = New Size(700, 450)
    End Sub

    Public Sub CarregaTecnicos()
        Try
            Dim suporte As New cls_sistema_suporte With {.IdLojaCadastro = Idloja}
            Dim tecnicos As New DataTable
            For Each coluna As String In {"Código", "Técnico", "Status", "Ativo", "Último Atendimento"}
                tecnicos.Columns.Add(coluna)
            Next
            For Each linha As DataRow In suporte.CarregaOperadoresSuporte.Rows
                tecnicos.Rows.Add(linha("codigo_operador"), linha("nome_completo"), linha("status"), IIf(linha("ativo").ToString = "1", "SIM", "NÃO"), linha("datahora_atendimento"))
            Next
            grdControlTecnicos.DataSource = tecnicos
            grdViewTecnicos.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub AlteraTecnico(ByVal ativo As Boolean)
        Try
            Dim linha As DataRow = grdViewTecnicos.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            Dim suporte As New cls_sistema_suporte With {.IdLojaCadastro = Idloja, .CodigoTecnico = CDbl(linha("Código"))}
            suporte.AtivaDesativaTecnico(If(ativo, StatusTecnicoAtendimento.LIVRE, StatusTecnicoAtendimento.AUSENTE), If(ativo, 1, 0))
            CarregaTecnicos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_suporte_tecnicos_ativos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaTecnicos()
    End Sub

    Private Sub frm_suporte_tecnicos_ativos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then CarregaTecnicos()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub btnAtivar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAtivar.ItemClick
        AlteraTecnico(True)
    End Sub

    Private Sub btnDesativar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDesativar.ItemClick
        AlteraTecnico(False)
    End Sub

    Private Sub btnAtualizar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAtualizar.ItemClick
        CarregaTecnicos()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub
End Class
