Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The stock sector picker of the newer quotation screen: the store's sectors; Enter or a double
''' click puts the one chosen in the quotation's sector field (FormSetorEstoque "ESTOQUE COMPRAS
''' COTACAO") and closes, Esc closes.
''' </summary>
Public Class frm_seleciona_setor_estoque_novo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents grdControlSetorEstoque As New DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetorEstoque As New GridView

    Public Sub New()
        Text = "Setores de Estoque"
        Size = New Size(520, 380)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
        grdControlSetorEstoque.Dock = DockStyle.Fill
        grdControlSetorEstoque.MainView = grdViewSetorEstoque
        grdControlSetorEstoque.ViewCollection.Add(grdViewSetorEstoque)
        grdViewSetorEstoque.GridControl = grdControlSetorEstoque
        grdViewSetorEstoque.OptionsBehavior.Editable = False
        Controls.Add(grdControlSetorEstoque)
    End Sub

    Private Sub frm_seleciona_setor_estoque_novo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim setor As New cls_setor_estoque
            setor.idLojaCadastro = Idloja
            grdControlSetorEstoque.DataSource = setor.CarregaSetorEstoque()
            grdViewSetorEstoque.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the focused sector to the screen that asked for it and closes.
    ''' </summary>
    Public Sub SelecionaSetor()
        Dim dr As DataRow = grdViewSetorEstoque.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        Select Case FormSetorEstoque
            Case "ESTOQUE COMPRAS COTACAO"
                frm_compras_cotacao_novo.txtSetorEstoque.Text = dr("Nome").ToString
        End Select
        Close()
    End Sub

    Private Sub grdControlSetorEstoque_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSetorEstoque.DoubleClick
        SelecionaSetor()
    End Sub

    Private Sub frm_seleciona_setor_estoque_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SelecionaSetor()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

End Class
