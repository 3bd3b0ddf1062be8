Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' List report of a registration: the stores ticked on the left and the ATIVO/EXCLUÍDO filter go to the report's
''' cls_relatorio_* class (its OpcaoFiltro, LojaPesquisa and CarregaCombo), whose list fills the grid; the grid prints
''' as it shows. Each report form names its class, the class's list function and its title.
''' </summary>
Public Class frm_relatorio_cadastro_lista

    Protected relatorio As Object
    Private ReadOnly funcaoLista As String
    Private ReadOnly titulo As String
    Dim utilitarios As New cls_utilitarios

    Protected Sub New(relatorio As Object, funcaoLista As String, titulo As String)
        InitializeComponent()
        Me.relatorio = relatorio : Me.funcaoLista = funcaoLista : Me.titulo = titulo
        Text = titulo
    End Sub

    ''' <summary>The rows of the report for the filter and stores set on the class.</summary>
    Protected Overridable Function CarregaLista() As DataTable
        Return CallByName(relatorio, funcaoLista, CallType.Method)
    End Function

    Protected Overridable Sub Imprimir()
        If grdViewRelatorio.RowCount > 0 Then FormataImpressaoRelatorio(grdControlRelatorio, titulo)
    End Sub

    Private Sub Gerar()
        Try
            grdControlRelatorio.DataSource = Nothing
            Dim lojas As New List(Of String)
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then lojas.Add("idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'")
            Next
            If lojas.Count = 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            relatorio.OpcaoFiltro = If(cboFiltrar.Text = "ATIVO", "0", "1")
            relatorio.LojaPesquisa = "(" & String.Join(" or ", lojas) & ")"
            grdControlRelatorio.DataSource = CarregaLista()
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_relatorio_cadastro_lista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", FormatType.Numeric, True)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", FormatType.Numeric)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia")
            grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            grdViewEmpresa.Columns("Check").ColumnEdit = New RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0", .ValueGrayed = ""}
            relatorio.CarregaCombo(cboFiltrar)
            cboFiltrar.Text = "ATIVO"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_relatorio_cadastro_lista_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.F7 Then Imprimir()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub cboFiltrar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltrar.SelectedIndexChanged
        grdControlRelatorio.DataSource = Nothing
    End Sub
End Class
