Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' Base das telas de cadastro simples escritas para o MisaLix (unidades, setores de impressão e de estoque, grupos,
''' tabelas de preço, Cest, clientes ...): faixa com Novo (F3), Gravar (F5), Excluir (F8), Imprimir e Voltar (Esc),
''' os campos do registro e a lista da tabela. Cada tela diz o que a lista carrega, como grava e como exclui;
''' os campos cujo nome é o de uma coluna da lista são preenchidos ao clicar na linha.
''' </summary>
Public Class frm_cadastro_simples
    Inherits XtraForm

    Friend WithEvents RibbonControl1 As New Ribbon.RibbonControl
    Friend WithEvents btnNovo As New BarButtonItem With {.Caption = "Novo (F3)", .Name = "btnNovo"}
    Friend WithEvents btnGravar As New BarButtonItem With {.Caption = "Gravar (F5)", .Name = "btnGravar"}
    Friend WithEvents btnExcluir As New BarButtonItem With {.Caption = "Excluir (F8)", .Name = "btnExcluir"}
    Friend WithEvents btnImprimir As New BarButtonItem With {.Caption = "Imprimir", .Name = "btnImprimir"}
    Friend WithEvents btnVoltar As New BarButtonItem With {.Caption = "Voltar (Esc)", .Name = "btnVoltar"}
    Friend lblEmpresa As New BarStaticItem
    Friend WithEvents grdControlLista As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdViewLista As New DevExpress.XtraGrid.Views.Grid.GridView
    Protected pnlCampos As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(6)}
    ''' <summary>Os campos do registro, pelo nome da coluna da lista que os preenche.</summary>
    Protected Campos As New Dictionary(Of String, BaseEdit)

    Public Sub New()
        Dim pagina As New Ribbon.RibbonPage With {.Text = "Operações"}
        Dim grupo As New Ribbon.RibbonPageGroup With {.Text = "Cadastro", .ShowCaptionButton = False}
        For Each botao As BarItem In {btnNovo, btnGravar, btnExcluir, btnImprimir, btnVoltar}
            RibbonControl1.Items.Add(botao)
            grupo.ItemLinks.Add(botao)
        Next
        RibbonControl1.Items.Add(lblEmpresa)
        pagina.Groups.Add(grupo)
        RibbonControl1.Pages.Add(pagina)
        grdControlLista.MainView = grdViewLista
        grdViewLista.GridControl = grdControlLista
        grdViewLista.OptionsBehavior.Editable = False
        Controls.Add(grdControlLista)
        Controls.Add(pnlCampos)
        Controls.Add(RibbonControl1)
        KeyPreview = True
        Size = New Size(900, 600)
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>Põe um campo no quadro; o nome é o da coluna da lista que o preenche.</summary>
    Protected Function Campo(Of T As {BaseEdit, New})(ByVal coluna As String, ByVal titulo As String, Optional ByVal largura As Integer = 160) As T
        Dim editor As New T With {.Name = coluna, .Width = largura}
        Dim quadro As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .WrapContents = False}
        quadro.Controls.Add(New LabelControl With {.Text = titulo})
        quadro.Controls.Add(editor)
        pnlCampos.Controls.Add(quadro)
        Campos(coluna) = editor
        Return editor
    End Function

    Protected Overridable Function CarregaLista() As DataTable
        Return New DataTable
    End Function
    ''' <summary>Grava o registro dos campos (multiEmpresa: como novo na loja em uso); uma Exception leva a mensagem ao operador.</summary>
    Protected Overridable Sub GravaRegistro(ByVal multiEmpresa As Boolean)
    End Sub
    Protected Overridable Sub ExcluiRegistro()
    End Sub

    Public Sub CarregaGrid()
        grdControlLista.DataSource = CarregaLista()
        grdViewLista.BestFitColumns()
    End Sub

    Public Overridable Sub Novo()
        For Each editor As BaseEdit In Campos.Values
            editor.EditValue = Nothing
            editor.Text = ""
        Next
        If Campos.Count > 0 Then Campos.Values.First().Select()
    End Sub

    Protected Overridable Sub CarregaCamposLinha()
        Dim linha As DataRow = grdViewLista.GetFocusedDataRow()
        If IsNothing(linha) Then Exit Sub
        For Each par In Campos
            If linha.Table.Columns.Contains(par.Key) Then par.Value.Text = linha(par.Key).ToString
        Next
    End Sub

    Public Sub Gravar(Optional ByVal GravaMultiEmpresa As Boolean = False)
        Try
            GravaRegistro(GravaMultiEmpresa)
            If GravaMultiEmpresa Then Exit Sub
            If VerificaEmpresaUsuarioPerfil() = True Then
                If MsgBox("Deseja que a inclusão/ alteração no " & Text & " seja efetuada nas outras empresas ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    FormChamaEmpresa = Name
                    frm_selecao_empresas.ShowDialog()
                End If
            End If
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
            CarregaGrid()
            Novo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub rotinaGravar(Optional ByVal GravaMultiEmpresa As Boolean = False)
        Gravar(GravaMultiEmpresa)
    End Sub

    Public Sub Excluir()
        Try
            If grdViewLista.RowCount <= 0 OrElse IsNothing(grdViewLista.GetFocusedDataRow()) Then Exit Sub
            CarregaCamposLinha()
            If MsgBox("Deseja realmente excluir o registro selecionado ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ExcluiRegistro()
                CarregaGrid()
                Novo()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_cadastro_simples_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CarregaGrid()
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_cadastro_simples_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F8 Then Excluir()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Close()
    End Sub
    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        If grdViewLista.RowCount > 0 Then FormataImpressaoRelatorio(grdControlLista, Text, "Data Impressão:" & Date.Now)
    End Sub
    Private Sub grdControlLista_Click(sender As Object, e As EventArgs) Handles grdControlLista.Click, grdViewLista.FocusedRowChanged
        CarregaCamposLinha()
    End Sub
End Class
