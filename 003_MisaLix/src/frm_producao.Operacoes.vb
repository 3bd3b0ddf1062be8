' Drives the production form's actions: resetting it for a new entry, finalizing the production
' being edited, and deleting one chosen either from the entry tab or from the pending list.
' Finalizing and deleting both set the store id and production number on the shared
' cadastroProducao object before calling its methods, so those assignments must come first. After
' either action, Novo resets the entry tab and CarregaInformacoesGridProducaoPendente reloads the
' pending list. Novo and ExcluirProducao log failures through GravaErroGeral, while
' FinalizaProducao shows the exception message.
Imports System.Data
Imports System.Data.SqlClient
Imports GwDllEstoque
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Printing
Imports Cst = GwDllEstoque.Constantes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"
#Region "Novo"
    Private Sub Novo()
        Try
            LimparCampos()
            LimparCamposProdutos()

            ' Re-enables the date and both stock sector fields so a new production can be typed
            ' in.
            dtgProducao.Enabled = True
            txtCodigoSetorEstoqueSaida.Enabled = True
            txtDescricaoEstoqueSaida.Enabled = True
            txtCodigoSetorEstoqueEntrada.Enabled = True
            txtDescricaoEstoqueEntrada.Enabled = True

            grdControlProdutoProducaoSelecionada.DataSource = Nothing
            grdControlProdutoProducao.DataSource = Nothing
            ' Uses Date.Now.Date so the date starts at today with no time part.
            dtgProducao.DateTime = Date.Now.Date
            TabControlProdutoProducao.SelectedTabPage = aba_producao
            ' Focus goes to the date, the first field of a new entry.
            dtgProducao.Select()
        Catch myerror As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region
#Region "FinalizaProducao"
    Private Sub FinalizaProducao()
        Try
            ' Every early exit re-enables the form first, so it is never left disabled after a
            ' refusal or a cancel.
            If grdViewProdutoProducao.RowCount <= 0 Then
                MsgBox("Produção sem Produtos", MsgBoxStyle.Critical, "Gw")
                Me.Enabled = True
                Return
            End If

            ' DefaultButton2 makes No the default, so pressing Enter cancels instead of
            ' confirming.
            If MsgBox("Você confirma esta produção?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                Me.Enabled = True
                Return
            End If
            Dim dtSeleciona As New DataTable()
            dtSeleciona.Columns.Add("Id", GetType(Double))
            dtSeleciona.Columns.Add("Código", GetType(Double))
            dtSeleciona.Columns.Add("Descrição", GetType(String))
            dtSeleciona.Columns.Add("Dias", GetType(String))
            dtSeleciona.Columns.Add("Vencimento", GetType(String))
            dtSeleciona.Columns.Add("Unid. V.", GetType(String))
            dtSeleciona.Columns.Add("Rendimento", GetType(Double))
            dtSeleciona.Columns.Add("Qtd. Estoque", GetType(Double))
            dtSeleciona.Columns.Add("Quantidade", GetType(Double))
            dtSeleciona.Columns.Add("Excluir", GetType(Double))

            ' Copies each grid row, by row handle 0 to RowCount - 1, into the table above using
            ' the same column names.
            For i = 0 To grdViewProdutoProducao.RowCount - 1
                dtSeleciona.Rows.Add(grdViewProdutoProducao.GetRowCellValue(i, "Id"), grdViewProdutoProducao.GetRowCellValue(i, "Código"), grdViewProdutoProducao.GetRowCellValue(i, "Descrição"), grdViewProdutoProducao.GetRowCellValue(i, "Dias"), grdViewProdutoProducao.GetRowCellValue(i, "Vencimento"), grdViewProdutoProducao.GetRowCellValue(i, "Unid. V."), grdViewProdutoProducao.GetRowCellValue(i, "Rendimento"), grdViewProdutoProducao.GetRowCellValue(i, "Qtd. Estoque"), grdViewProdutoProducao.GetRowCellValue(i, "Quantidade"), grdViewProdutoProducao.GetRowCellValue(i, "Excluir"))
            Next

            cadastroProducao.idLojaCadastro = Idloja
            cadastroProducao.numeroProducao = txtNumeroProducao.Text
            ' FinalizaProducao runs before FinalizaProducaoCadastro, and both use the store id and
            ' number set just above.
            cadastroProducao.FinalizaProducao()
            cadastroProducao.FinalizaProducaoCadastro()

            Me.Enabled = True

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            ' Runs before Novo resets the form, so the number is still in the text box. CDbl
            ' throws on non-numeric text, which the Catch below reports.
            imprimirFinalizacaoProducao(CDbl(txtNumeroProducao.Text))
            Call Novo()
            Call CarregaInformacoesGridProducaoPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Me.Enabled = True
        End Try
    End Sub
#End Region
#Region "Excluir Produção"
    Private Sub ExcluirProducao()
        Try
            Dim numeroProducao As Double

            ' Tab index 0 is the entry tab, where the number comes from the text box. Index 1 is
            ' the pending list, where it comes from the focused row.
            If TabControlProdutoProducao.SelectedTabPageIndex = 0 Then
                If Not IsNumeric(txtNumeroProducao.Text) Then
                    MsgBox("Numero de produção informado inválido. Operação Cancelada.", MsgBoxStyle.Critical, "Gw")
                    txtDescricaoEstoqueSaida.Focus()
                    Return
                End If
                ' The text is compared with the number 0 by value, so an entry of "0" is refused
                ' here.
                If txtNumeroProducao.Text = 0 Then
                    MsgBox("Numero de produção informado inválido. Operação Cancelada.", MsgBoxStyle.Critical, "Gw")
                    txtDescricaoEstoqueSaida.Focus()
                    Return
                End If
                If grdViewProdutoProducao.RowCount <= 0 Then
                    Return
                End If
                numeroProducao = txtNumeroProducao.Text
            End If
            If TabControlProdutoProducao.SelectedTabPageIndex = 1 Then
                ' Returns silently when the pending list is empty or has no focused row.
                If grdViewProducaoPendente.RowCount <= 0 Then Return

                Dim drC As DataRow
                drC = grdViewProducaoPendente.GetFocusedDataRow()

                If IsNothing(drC) Then Return

                If IsNumeric(drC("Nº de Produção")) Then
                    numeroProducao = drC("Nº de Produção")
                End If
            End If


            If MsgBox("Deseja realmente excluir a produção Nº: " & numeroProducao & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                cadastroProducao.idLojaCadastro = Idloja
                cadastroProducao.numeroProducao = numeroProducao
                ' The register number comes from the license module and is sent with the delete.
                cadastroProducao.numeroCaixa = CDbl(mdllicenca.NumeroCaixa)
                cadastroProducao.Excluir()
                ' Only the entry tab is reset. The pending tab keeps its state apart from the list
                ' reload below.
                If TabControlProdutoProducao.SelectedTabPageIndex = 0 Then Novo()

                Call CarregaInformacoesGridProducaoPendente()
                If TabControlProdutoProducao.SelectedTabPageIndex = 1 Then
                    ' Clears the product grid on the pending tab, which may still show the deleted
                    ' production's items.
                    grdControlProdutoProducaoSelecionada.DataSource = Nothing
                End If
            End If
        Catch myerror As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region
#End Region
End Class
