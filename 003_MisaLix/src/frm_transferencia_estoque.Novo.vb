' Resets the stock transfer form for a new entry: clears fields, enables the outgoing and incoming
' store and stock lookups, empties the product grid, and shows the transfer tab with today's date
' focused.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports MisaLix.GWAutenticacao

Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Modulos e Variaveis Diversas"

    Private Sub Novo()

        Try

            Call LimpaCampos()

            txtDescricaoLojaSaida.Enabled = True
            txtDescricaoEstoqueSaida.Enabled = True
            txtDescricaoLojaEntrada.Enabled = True
            txtDescricaoEstoqueEntrada.Enabled = True
            btnPesquisaEmpresaSaida.Enabled = True
            btnPesquisaEstoqueSaida.Enabled = True
            btnPesquisaEmpresaEntrada.Enabled = True
            btnPesquisaEstoqueEntrega.Enabled = True
            ' Clearing the data source leaves the product grid with no rows.
            grdControlProdutosTransferencia.DataSource = Nothing
            TabControlTranferencia.SelectedTabPage = aba_tranferencia
            ' Date.Now.Date drops the time part, so the default is midnight today.
            dtpDataTranferencia.EditValue = Date.Now.Date
            dtpDataTranferencia.Focus()
        Catch ex As Exception
            ' Exceptions are passed to GravaErroGeral instead of reaching the caller.
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)

        End Try

    End Sub

#End Region

End Class
