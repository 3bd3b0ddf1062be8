' Connects the form's toolbar buttons, keys, combo boxes and tree list to action methods kept in
' the other parts of this partial class, and adds the printing and editing actions itself. Load
' builds the tree structure, resets the form through Novo, then loads permissions, the first combo
' and the tree, in that order. The three combos form a chain: selecting or leaving cboArquivo
' reloads cboGaveta, and selecting or leaving cboGaveta reloads cboPasta, each also refreshing
' names and codes. Focusing a tree node passes its own Arquivo value and its ancestors' values to
' CarregaInformacoesLinha according to its depth.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports System.IO

Partial Public Class frm_cadastro_arquivo_digital
    Inherits DevExpress.XtraEditors.XtraForm

    'Acoes sobre o Formulario
    Public Sub Imprimir()

        ' The outer handler logs any unexpected error through GravaErroGeral, while errors from
        ' the print call itself are caught by the inner block.
        Try

            ' The helper is created on demand and set back to Nothing after every print, whether
            ' it succeeds or fails, so each call starts with a fresh instance.
            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            Try
                cadastroArquivoDigital.Imprimir(tlListaArquivosCadastrados, "Cadastro de Arquivos", "", False, Nothing, False, 100, 40, 0, 0)
            Catch ex As Exception
                ' A print failure is shown to the user rather than logged, and the helper is
                ' discarded before leaving so the next call recreates it.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try

            cadastroArquivoDigital = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Public Sub Alterar()

        Try

            ' Records in the shared configuration which form is calling before the modal dialog
            ' opens.
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ARQUIVO_DIGITAL_CADASTRO

            frm_arquivo_digital_alterar.ShowDialog()

            ' ShowDialog blocks until the dialog closes, so the tree is reloaded only afterwards,
            ' picking up any changes made there, and focus then returns to it.
            carregaListaArquivos()

            Me.tlListaArquivosCadastrados.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub tlListaArquivosCadastrados_FocusedNodeChanged(sender As System.Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlListaArquivosCadastrados.FocusedNodeChanged
        Try

            ' Arguments are always passed as root, child, grandchild, with empty strings for
            ' levels below the node. For example, a level 2 node sends its grandparent's value,
            ' its parent's value, then its own.
            If e.Node.Level = 0 Then
                CarregaInformacoesLinha(e.Node.Level, e.Node.GetValue("Arquivo").ToString(), "", "")
            End If

            If e.Node.Level = 1 Then
                CarregaInformacoesLinha(e.Node.Level, e.Node.ParentNode("Arquivo").ToString, e.Node.GetValue("Arquivo").ToString, "")
            End If

            If e.Node.Level = 2 Then
                CarregaInformacoesLinha(e.Node.Level, e.Node.ParentNode.ParentNode("Arquivo").ToString, e.Node.ParentNode("Arquivo").ToString, e.Node.GetValue("Arquivo").ToString)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the Directory attribute bit is clear; if reading the attributes throws,
    ''' for example because the path no longer exists, it returns False.
    ''' </summary>
    Private Function IsFile(ByVal info As System.IO.DirectoryInfo) As Boolean
        Try
            Return (info.Attributes And FileAttributes.Directory) = 0
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses an exact, case-sensitive comparison against the names returned by GetLogicalDrives, so
    ''' a value must match one of those entries exactly to return True.
    ''' </summary>
    Private Function IsDrive(ByVal val As String) As Boolean

        Dim drives() As String
        drives = Directory.GetLogicalDrives()

        Dim drive As String
        For Each drive In drives

            If drive.Equals(val) Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Sub frm_cadastro_arquivo_digital_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The list structure is built before anything is loaded into it, and Novo runs before the
        ' combos and tree are filled.
        CriaEstruturaLista()

        Novo()

        CarregaListaPermissoesArquivos()

        CarregarComboArquivo()
        carregaListaArquivos()

    End Sub

    Private Sub cboArquivo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cboArquivo.EditValueChanged

        ' Clearing the combo text also clears the related name and sets its code box to 0, which
        ' is converted to the text "0".
        If cboArquivo.Text = "" Then
            txtNomeArquivo.Text = ""
            txtcodigoArquivo.Text = 0
        End If

    End Sub

    Private Sub cboArquivo_LostFocus(sender As System.Object, e As System.EventArgs) Handles cboArquivo.LostFocus

        ' Reloading on LostFocus keeps the next combo in step even when the value was typed rather
        ' than picked from the list.
        CarregarComboGaveta()

    End Sub

    Private Sub cboGaveta_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cboGaveta.EditValueChanged

        If cboGaveta.Text = "" Then
            txtNomeGaveta.Text = ""
            txtcodigoGaveta.Text = 0
        End If

    End Sub

    Private Sub cboGaveta_LostFocus(sender As System.Object, e As System.EventArgs) Handles cboGaveta.LostFocus

        CarregarComboPasta()

    End Sub

    Private Sub frm_cadastro_arquivo_digital_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled, for example while another action is in
        ' progress.
        If Not Enabled Then Exit Sub

        ' Each key is checked separately: F3 runs Novo, F5 Gravar, Escape Voltar and F2 Alterar.
        If e.KeyCode = Windows.Forms.Keys.F3 Then
            Novo()
        End If

        If e.KeyCode = Windows.Forms.Keys.F5 Then
            Gravar()
        End If

        If e.KeyCode = Windows.Forms.Keys.Escape Then
            Voltar()
        End If

        If e.KeyCode = Windows.Forms.Keys.F2 Then
            Alterar()
        End If
    End Sub

    Private Sub btnHabilitaTodasPermissoes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilitaTodasPermissoes.ItemClick
        HabilitaPermissoes()
    End Sub

    Private Sub btnDesabilitaTodasPermissoes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilitaTodasPermissoes.ItemClick
        DesabilitaPermissoes()
    End Sub

    Private Sub tlListaArquivosCadastrados_GetStateImage(sender As System.Object, e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles tlListaArquivosCadastrados.GetStateImage

        ' The node's own image index is cleared and the state image is chosen by depth: 0 for
        ' roots, 1 for their children, and 2 for level 2 or deeper.
        e.Node.ImageIndex = -1

        If e.Node.Level = 0 Then
            e.NodeImageIndex = 0
        ElseIf e.Node.Level = 1 Then
            e.NodeImageIndex = 1
        Else
            e.NodeImageIndex = 2
        End If

    End Sub

    Private Sub tlListaArquivosCadastrados_Click(sender As System.Object, e As System.EventArgs) Handles tlListaArquivosCadastrados.Click
        carregaItensListaArquivo()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub cboArquivo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboArquivo.SelectedIndexChanged
        ' The child combo is reloaded before the name and code are updated. The argument to
        ' AjustaNomeArquivo is the combo's level: 0, 1 or 2.
        CarregarComboGaveta()
        AjustaNomeArquivo(0)
        CarregaCodigoArquivo()
    End Sub

    Private Sub cboGaveta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboGaveta.SelectedIndexChanged
        AjustaNomeArquivo(1)
        ' The gaveta combo calls CarregaPerfil with True and the pasta combo with False.
        CarregaPerfil(True)
        CarregarComboPasta()
        CarregaCodigoGaveta()
    End Sub

    Private Sub cboPasta_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cboPasta.EditValueChanged
        If cboPasta.Text = "" Then
            txtNomePasta.Text = ""
            txtCodigoPasta.Text = 0
        End If
    End Sub

    Private Sub cboPasta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPasta.SelectedIndexChanged
        AjustaNomeArquivo(2)
        CarregaPerfil(False)
        CarregaCodigoPasta()
    End Sub

    Private Sub tlListaArquivosCadastrados_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tlListaArquivosCadastrados.KeyDown
        ' Pressing Delete in the tree runs the same Excluir routine as the toolbar button.
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            Excluir()
        End If
    End Sub

    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()
    End Sub

    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()
    End Sub

    Private Sub txtDescricaoArquivo_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtDescricaoArquivo.LostFocus
        ' The description is saved each time its text box loses focus, separately from Gravar.
        GravaDescricao()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnAlterar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterar.ItemClick
        Alterar()
    End Sub

End Class
