' Stands in for the maker's GwFinanceiro.frm_selecao_plano_conta: the store's revenue chart of accounts (gw_planoreceita)
' as a tree; a double-click or Enter on an account chooses it.
Namespace GwFinanceiro

    Public Class frm_selecao_plano_conta
        Inherits Form

        Private WithEvents Arvore As New TreeView With {.Dock = DockStyle.Fill, .PathSeparator = "|"}

        Public Property IdLoja As Long
        ' The chosen account as "plano1|plano2|plano3|plano4" (as deep as the account goes); "" until one is chosen.
        Public Property PlanoSelecionado As String = ""

        Public Sub New()
            Text = "Plano de Contas"
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(420, 480)
            Controls.Add(Arvore)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            PlanoSelecionado = ""
            Arvore.Nodes.Clear()
            For Each linha As DataRow In Consulta("select distinct plano1,plano2,plano3,plano4 from gw_planoreceita where excluido=0 and idloja=@p0 order by plano1,plano2,plano3,plano4", IdLoja).Rows
                Dim nos = Arvore.Nodes
                For Each nivel In {"plano1", "plano2", "plano3", "plano4"}
                    Dim nome = linha(nivel).ToString
                    If nome = "" Then Exit For
                    nos = If(nos.Cast(Of TreeNode).FirstOrDefault(Function(n) n.Text = nome), nos.Add(nome)).Nodes
                Next
            Next
        End Sub

        Private Sub Escolhe() Handles Arvore.DoubleClick
            If Arvore.SelectedNode Is Nothing Then Return
            PlanoSelecionado = Arvore.SelectedNode.FullPath
            DialogResult = DialogResult.OK
        End Sub

        Private Sub Arvore_KeyDown(sender As Object, e As KeyEventArgs) Handles Arvore.KeyDown
            If e.KeyCode = Keys.Enter Then Escolhe()
        End Sub
    End Class

End Namespace
