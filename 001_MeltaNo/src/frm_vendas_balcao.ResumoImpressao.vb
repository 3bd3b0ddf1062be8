' Backs a counter-sales screen with an order summary, card painting, menu commands and print
' commands. ResumoVendas fills lblresumo with counts of grouped open and closed orders. The card
' draw handler paints an icon chosen by the row's "fechado" value and applies the shared font in
' fonteCartao. The print commands either set FormPrincipalVendas and pass VerificaAcessoPerfil, or
' check the displayed total, before they create a helper object, call it and clear the reference.
' tmrSat_Tick rewrites the emitter status text on each tick.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays Nothing until the first "cartao" cell is drawn, then is shared by every later card
    ''' cell.
    ''' </summary>
    Private fonteCartao As Font

    ''' <summary>
    ''' Each grouped row counts as one order: "fechada" equal to "1" counts as closed and any other
    ''' value as open, so open plus closed equals the total. Example: 5 rows, 2 of them "1", gives
    ''' "Aberto(a): 3 Fechado(a): 2 Total: 5". Any exception is swallowed, and the label keeps its
    ''' previous caption.
    ''' </summary>
    Sub ResumoVendas()
        Try
            Dim dtFechada As DataTable
            Dim qtdeFechada As Double = 0
            Dim qtdeAberta As Double = 0
            Dim qtdeTotal As Double = 0
            dtFechada = New DataTable
            ' Runs on a thread of its own, so it keeps a connection of its own (slot 3); the UI
            ' thread uses slots 1 and 2.
            ' One row per order number, so orders are counted rather than items. Only finished,
            ' not written-off, not deleted rows with an order number above zero for this store are
            ' included.
            dtFechada = RealizaConecaoMysqlDinamicaDataTable("select mesa,fechada from gw_mov_mesas where excluido=0 and idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString("" & Idloja) & "' and finalizado=1 and baixa=0 and numero_pedido>0 group by numero_pedido", 3, 30, True)
            If dtFechada.Rows.Count > 0 Then
                qtdeTotal = dtFechada.Rows.Count
                For i As Integer = 0 To dtFechada.Rows.Count - 1

                    If dtFechada.Rows(i).Item("fechada") = "1" Then
                        qtdeFechada = qtdeFechada + 1

                    Else
                        qtdeAberta = qtdeAberta + 1
                    End If

                Next
            End If
            dtFechada = Nothing
            ' Whole-number Doubles convert without decimals, so a count of 3 shows as "3".
            lblresumo.Caption = "Aberto(a): " & CStr(qtdeAberta) & " Fechado(a): " & CStr(qtdeFechada) & " Total: " & qtdeTotal
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cells in every column except "cartao" keep their default drawing. A card with "fechado"
    ''' equal to "0" gets the 108x40 image, and any other value gets the 108x60 image. Both cases
    ''' use a translucent black background at alpha 80.
    ''' </summary>
    Private Sub lytViewCartao_CustomDrawCardFieldValue(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)
        Try
            If e.Column.FieldName <> "cartao" Then Return

            Dim imageGrid As Image
            Dim ctView As LayoutView = TryCast(sender, LayoutView)
            Dim Arquivofoto As String = ""
            Dim Arquivogrid As String = ""
            If Arquivofoto <> "" Then
                Dim img = Bitmap.FromFile(Arquivofoto)
                imageGrid = img.GetThumbnailImage(108, 60, Nothing, IntPtr.Zero)
                e.Graphics.DrawImage(imageGrid, e.Bounds.Location)
                e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
            Else
                If ctView.GetRowCellValue(e.RowHandle, "fechado").ToString = "0" Then
                    ' Each read of a My.Resources image returns a new Bitmap, so disposing it
                    ' after drawing does not affect later cells.
                    Dim img = My.Resources.assistant
                    imageGrid = img.GetThumbnailImage(108, 40, Nothing, IntPtr.Zero)
                    e.Graphics.DrawImage(img, e.Bounds.Location.X, e.Bounds.Location.Y, 108, 40)
                    imageGrid.Dispose()
                    img.Dispose()
                    e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
                Else
                    Dim img = My.Resources.kteatime
                    imageGrid = img.GetThumbnailImage(108, 60, Nothing, IntPtr.Zero)
                    e.Graphics.DrawImage(img, e.Bounds.Location.X, e.Bounds.Location.Y, 108, 60)
                    imageGrid.Dispose()
                    img.Dispose()
                    e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
                End If
            End If
            ' White bold text stays readable on the dark translucent background set above.
            e.Appearance.ForeColor = Color.White
            ' The bold 14-point font is created once and reused.
            If fonteCartao Is Nothing Then fonteCartao = New Font(e.Appearance.Font.Name, 14, FontStyle.Bold)
            e.Appearance.Font = fonteCartao

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub BarButtonItem29_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        ModulosSistemaVendas()
    End Sub

    ''' <summary>
    ''' Nothing happens while ExisteVendaAberta reports an open sale. Otherwise MudancaModulo is set
    ''' before the form is closed and disposed, and then SelecaoModuloVenda offers another module.
    ''' </summary>
    Private Sub ModulosSistemaVendas()

        Try

            If ExisteVendaAberta() = True Then Exit Sub

            MudancaModulo = True
            Me.Close()
            Dispose()
            Close()
            SelecaoModuloVenda()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        Try
            ' The action key is set right before the profile check, as in
            ' ImprimirResumoGeralMovimento. The TEF "ADM" operation runs only when
            ' VerificaAcessoPerfil returns True.
            FormPrincipalVendas = "tef_adm"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                TefOperacoes("ADM", "")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the standalone TEF form modally, so this call returns only after that form closes.
    ''' Errors go to GravaErroGeral.
    ''' </summary>
    Private Sub TefFormAvulso()
        Try
            frm_tef_avulso.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub BarButtonItem31_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        TefFormAvulso()
    End Sub

    ''' <summary>
    ''' Order of priority: management mode first. Then, for an "ECF" emitter, the contingency
    ''' warning shows only while ModoContingenciaEcf is True. Other emitters show
    ''' MensagemPadraoSatUsuario when it is non-empty, and the label is hidden otherwise. Exceptions
    ''' are ignored so the next tick tries again.
    ''' </summary>
    Private Sub tmrSat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSat.Tick
        Try
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial = True Then
                txtstatusSat.Text = "Modo Gerencial de Vendas"
                txtstatusSat.Visible = True

            Else

                If ModeloEmissorCupomFiscal = "ECF" Then
                    If ModoContingenciaEcf = False Then
                        txtstatusSat.Text = ""
                        txtstatusSat.Visible = False
                    Else
                        txtstatusSat.Text = "ECF NÃO ENCONTRADO VERIFIQUE" + vbNewLine + "SE NÃO ESTA DESLIGADO" + vbNewLine + "SE NÃO ESTA DESCONECTADO" + vbNewLine + "Em ultimo caso EMITA O CUPOM FISCAL MANUAL" + vbNewLine + "CONTINGÊNCIA ATIVA"
                        txtstatusSat.Visible = True

                    End If

                Else
                    If MensagemPadraoSatUsuario <> "" Then
                        txtstatusSat.Text = MensagemPadraoSatUsuario
                        txtstatusSat.Visible = True
                    Else
                        txtstatusSat.Text = ""
                        txtstatusSat.Visible = False

                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Creates impressao only when it is Nothing, sets the sector and prints. The reference is then
    ''' cleared so the next call builds a new object. On an exception the reference is not cleared,
    ''' so the next call reuses that object, and the message is shown in a critical box.
    ''' </summary>
    Public Sub ImpressaoCadastro(setorImpressaoSelecionado As SetorImpressao)
        Try
            If IsNothing(impressao) Then
                impressao = New cls_impressao_cadastro()
            End If
            impressao.SetorImpressaoCadadstro = setorImpressaoSelecionado
            impressao.ImpressaoCadastro()
            impressao = Nothing
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try

    End Sub
    ''' <summary>
    ''' vendas is cleared on both success and failure. The movement summary prints only when the
    ''' profile check passes for the "imprimir_resumo_mov" key.
    ''' </summary>
    Public Sub ImprimirResumoGeralMovimento()
        Try
            FormPrincipalVendas = "imprimir_resumo_mov"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                vendas = New cls_vendas
                vendas.ImprimirResumoMovimento()
                vendas = Nothing
            End If
        Catch ex As Exception
            vendas = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub


    ''' <summary>
    ''' Prints only when lbltotal holds a number above zero. For example, "0", an empty text or
    ''' non-numeric text prints nothing and raises no message.
    ''' </summary>
    Public Sub ImprimirResumoMesaCartao()
        Try
            If IsNumeric(lbltotal.Text) Then
                If CDbl(lbltotal.Text) > 0 Then
                    vendas = New cls_vendas
                    vendas.ImprimirResumoMesaCartao()
                    vendas = Nothing
                End If
            End If
        Catch ex As Exception
            vendas = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' The button is disabled for the length of the print call so it cannot be clicked again
    ''' meanwhile. ImpressaoCadastro catches its own exceptions, so the re-enable line is still
    ''' reached after a failed print. The next three handlers follow the same pattern with other
    ''' sectors.
    ''' </summary>
    Private Sub btnImpressaoProdutosComValor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImpressaoProdutosComValor.ItemClick
        btnImpressaoProdutosComValor.Enabled = False
        ImpressaoCadastro(SetorImpressao.PRODUTOS_COM_PRECO)
        btnImpressaoProdutosComValor.Enabled = True
    End Sub

    Private Sub btnImpressaoProdutosSemValor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImpressaoProdutosSemValor.ItemClick
        btnImpressaoProdutosSemValor.Enabled = False
        ImpressaoCadastro(SetorImpressao.PRODUTOS_SEM_PRECO)
        btnImpressaoProdutosSemValor.Enabled = True
    End Sub

    Private Sub btnImpressaoOperadores_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImpressaoOperadores.ItemClick
        btnImpressaoOperadores.Enabled = False
        ImpressaoCadastro(SetorImpressao.OPERADORES)
        btnImpressaoOperadores.Enabled = True
    End Sub

    Private Sub btnImpressaoObs_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImpressaoObs.ItemClick
        btnImpressaoObs.Enabled = False
        ImpressaoCadastro(SetorImpressao.OBSERVACAO)
        btnImpressaoObs.Enabled = True
    End Sub

    ''' <summary>
    ''' Access control is handled inside ImprimirResumoGeralMovimento, not here.
    ''' </summary>
    Private Sub btnImprimirResumo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirResumo.ItemClick
        ImprimirResumoGeralMovimento()
    End Sub

    ''' <summary>
    ''' The zero-total check is inside ImprimirResumoMesaCartao, so this handler calls it directly.
    ''' </summary>
    Private Sub btnImprimirResumoMesa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirResumoMesa.ItemClick
        ImprimirResumoMesaCartao()
    End Sub
End Class
