' Lists the price tables registered for the current store in a grid, and the user picks one for
' delivery sales. On load, the grid columns are built first and the data is bound after that.
' Double-click, Enter in the grid, F5 on the form and the select button all go through
' SelecionaTabela. It saves the chosen table's number and title into ConfiguracaoSistema.Vendas
' and then closes the form. Escape and the back button close the form without changing those
' settings.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class frm_tabela_selecao

    Private tabela As cls_tabela_preco

#Region "Funções/Sub-Rotinas"

    Public Sub CriaEstruturaGrid()
        Try
            ' Each column is bound by field name to the data that CarregaListagemTabela loads.
            ' Note that the caption for "acrescimo_desconto" is "Operador".
            CriaColunaGridGeral(grdViewTabela, grdControlTabela, True, "titulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, False, 0, True, True, "Título", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTabela, grdControlTabela, False, "valor", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Valor", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTabela, grdControlTabela, False, "fator", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Fator", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTabela, grdControlTabela, False, "acrescimo_desconto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Operador", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTabela, grdControlTabela, False, "numero_tabela", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0, False, True, "Nº Tabela", DevExpress.Data.SummaryItemType.Sum)
            grdViewTabela.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaListagemTabela()
        Try
            Try
                tabela = New cls_tabela_preco
                ' The store id is set on the object before CarregaTabelaCadastradas runs. The
                ' field is cleared right after binding, so it only exists while the load is
                ' running.
                tabela.IdLojaCadadastro = Idloja
                grdControlTabela.DataSource = tabela.CarregaTabelaCadastradas
                grdViewTabela.BestFitColumns()
                tabela = Nothing
            Catch ex As Exception
                tabela = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub SelecionaTabela()
        Try
            ' If the grid is empty, or no data row has focus, nothing happens and the form stays
            ' open.
            If grdViewTabela.RowCount > 0 Then
                Dim dr As DataRow = grdViewTabela.GetFocusedDataRow

                If Not IsNothing(dr) Then
                    ' CDbl throws on a non-numeric value. In that case the error is logged, the
                    ' title is never written and the form stays open.
                    ConfiguracaoSistema.Vendas.DeliveryNumeroTabela = CDbl(dr("numero_tabela").ToString)
                    ConfiguracaoSistema.Vendas.DeliveryNomeTabela = dr("titulo").ToString
                    VoltaTela()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

#End Region

#Region "Formulários"

    Private Sub frm_tabela_selecao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaListagemTabela()
    End Sub

    ''' <summary>
    ''' Escape closes the form without a selection, so the delivery settings keep their previous
    ''' values.
    ''' </summary>
    Private Sub frm_tabela_selecao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            SelecionaTabela()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

#End Region

#Region "Eventos"

    Private Sub grdControlTabela_DoubleClick(sender As Object, e As EventArgs) Handles grdControlTabela.DoubleClick
        SelecionaTabela()
    End Sub

    Private Sub grdControlTabela_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTabela.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaTabela()
        End If
    End Sub

    Private Sub btnVoltaTela_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltaTela.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnSeleciona_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSeleciona.ItemClick
        SelecionaTabela()
    End Sub

#End Region

End Class
