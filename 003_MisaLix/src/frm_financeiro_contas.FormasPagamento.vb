Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns

Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the payment-method picker as a modal dialog and puts the cursor back on
    ''' txtFormaPagamento once it closes.
    ''' </summary>
    Sub AbreFormFormasPagamento()
        ' ABRE O FORMULÁRIO DE SELEÇÃO DAS FORMAS DE PAGAMENTO
        ' PARA TERMOS A SEGUINTE INDICAÇÃO, TEMOS QUE PREENCHER DESDE JÁ AS VARIAVEIS GLOBAIS COM O INTUITO DE RETORNAR SUA INFORMAÇÃO
        ' VEZ QUE O PROCESSO É DE RETORNO PARA O MESMO FOMULÁRIO QUE A CHAMA

        Try

            ' INFORMA QUAL FOI O FORMULÁRIO QUE CHAMOU O SELETOR DE FORMAS DE PAGAMENTO
            FormularioSolicitadoPadrao = "FINANCEIRO LANCAMENTO CONTAS"
            'CHAMA O SELETOR DE FORMAS DE PAGAMENTO
            frm_selecao_formas_recebimento.ShowDialog()
            ' Runs only after the modal picker closes, so focus comes back to the payment-method
            ' field.
            txtFormaPagamento.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works out the net amount as gross plus surcharge minus discount, and shows it in
    ''' lblValorLiquido.
    ''' </summary>
    Public Sub CalculaValorCampo()

        Try
            ' Each field stays 0 when its text is empty or not numeric, so a blank field counts as
            ' no discount or no surcharge.
            Dim VlrCampoDesc As Double = 0
            Dim VlrCampoValorBruto As Double = 0
            Dim VlrCampoAcr As Double = 0
            Dim VlrCampoDescVl As Double = 0
            Dim VlrBruto As Double = 0

            If IsNumeric(txtDescontoPorcentagem.Text) Then
                VlrCampoDesc = txtDescontoPorcentagem.Text
            End If

            If IsNumeric(txtValorBruto.Text) Then
                VlrCampoValorBruto = txtValorBruto.Text
            End If

            If IsNumeric(txtDescontoValor.Text) Then
                VlrCampoDescVl = txtDescontoValor.Text
            End If

            If IsNumeric(txtAcrescimo.Text) Then
                VlrCampoAcr = txtAcrescimo.Text
            End If

            ' A percentage above zero wins over any fixed discount typed by the user, and that
            ' fixed value is overwritten. A zero or negative percentage falls through to the fixed
            ' discount.
            If VlrCampoDesc > 0 Then
                VlrCampoDescVl = CalculaPorcentagemValorReal(VlrCampoValorBruto, VlrCampoDesc)
                VlrBruto = (VlrCampoValorBruto + VlrCampoAcr) - VlrCampoDescVl
                ' Writes the discount from the percentage back into the fixed-discount field, so
                ' the two fields stay in step.
                txtDescontoValor.Text = FormataMoedaBrasil2CasasDecimais(VlrCampoDescVl)
            Else
                ' Example: gross 1000, surcharge 50, fixed discount 30 and no percentage gives
                ' 1020. Nothing stops the result going negative when the discount is larger than
                ' gross plus surcharge.
                VlrBruto = (VlrCampoValorBruto + VlrCampoAcr) - VlrCampoDescVl
            End If
            ' VlrBruto holds the net result at this point, despite its name.
            lblValorLiquido.Text = FormataMoedaBrasil2CasasDecimais(VlrBruto)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
