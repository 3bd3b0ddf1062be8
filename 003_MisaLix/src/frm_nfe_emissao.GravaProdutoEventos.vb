' Validates and saves one product line of the NF-e being composed on this form, and wires the
' form's keyboard, grid and field events. GravaProduto checks the inputs in screen order, fills
' the shared Nfe object with identification, recipient, product and freight data, and saves the
' product before the freight. It then copies the document numbers back into the labels and reloads
' the product and invoice grids. After a successful save, and on the handled failure paths after
' Nfe is created, Nfe is set to Nothing, so the next call builds a fresh instance. The event
' handlers route shortcut keys, Enter and Delete presses, grid navigation and value edits to the
' form's other methods.
Imports MisaLix.mdllicenca
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when both the product and the freight were saved. A failed check shows a
    ''' message, usually focuses the offending control and returns False. An unexpected error goes
    ''' to GravaErroGeral, and the Function then falls through to the Boolean default, False.
    ''' </summary>
    Public Function GravaProduto() As Boolean
        Try

            ' The checks run in screen order and stop at the first failure, so the user fixes one
            ' field at a time.
            If cmbOperacao.Text = "" Then
                MsgBox("Necessário informar a operação!", MsgBoxStyle.Critical, "Gw")
                cmbOperacao.Focus()
                Return False
            End If

            If Not IsDate(dtpEmissao.EditValue) Then
                MsgBox("Data de emissão inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpEmissao.Focus()
                Return False
            End If

            ' Only the date parts are compared, so the time of day never matters: today passes and
            ' tomorrow is rejected.
            If CDate(dtpEmissao.EditValue).Date > Date.Now.Date Then
                MsgBox("Data de emissão superior a data atual!", MsgBoxStyle.Critical, "Gw")
                dtpEmissao.Focus()
                Return False
            End If

            If cmbNatureza.Text = "" Then
                MsgBox("Natureza da operação inválida!", MsgBoxStyle.Critical, "Gw")
                cmbNatureza.Focus()
                Return False
            End If

            ' A numeric code alone is not enough; lblFantasia must also be filled for the
            ' recipient to count as informed. The product check below follows the same pattern
            ' with lblDescricao.
            If Not IsNumeric(txtCodigoDestinatario.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário informar o destinatário,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoDestinatario.Focus()
                Return False
            End If

            If Not IsNumeric(txtCodigoProduto.Text) Or lblDescricao.Text = "" Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Return False
            End If

            If cmbGrupoFiscal.Text = "" Then
                MsgBox("Necessário informar o grupo fiscal,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            If Not IsNumeric(lblCfop.Text) Then
                MsgBox("Necessário informar o numero do CFOP,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            If Not IsNumeric(txtValorUnitario.Text) Then
                MsgBox("Necessário informar o valor unitário do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtValorUnitario.Focus()
                Return False
            End If

            ' This conversion runs only after IsNumeric has passed, so CDbl cannot throw here. A
            ' value of 0 or a negative amount is still rejected.
            If CDbl(txtValorUnitario.Text) <= 0 Then
                MsgBox("Necessário informar o valor unitário do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtValorUnitario.Focus()
                Return False
            End If

            If Not IsNumeric(txtQtd.Text) Then
                MsgBox("Necessário informar a quantidade!", MsgBoxStyle.Critical, "Gw")
                txtQtd.Focus()
                Return False
            End If

            If CDbl(txtQtd.Text) <= 0 Then
                MsgBox("Necessário informar a quantidade!", MsgBoxStyle.Critical, "Gw")
                txtQtd.Focus()
                Return False
            End If

            ' lblTotal is a label, not typed by the user, so focus goes to the quantity field,
            ' where the user can correct the value.
            If Not IsNumeric(lblTotal.Text) Then
                MsgBox("Total do produto inválido!", MsgBoxStyle.Critical, "Gw")
                txtQtd.Focus()
                Return False
            End If

            If CDbl(lblTotal.Text) <= 0 Then
                MsgBox("Total do produto inválido!", MsgBoxStyle.Critical, "Gw")
                txtQtd.Focus()
                Return False
            End If

            ' An Nfe instance left from earlier is reused; otherwise a new one is created.
            If IsNothing(Nfe) Then Nfe = New cls_nfe

            Nfe.Configuracao.IdLojaCadastro = Idloja

            ' If no active environment can be selected, the instance is discarded so that the next
            ' attempt starts from a new object.
            Try
                Nfe.Configuracao.SelecionaAmbienteAtivo()
            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Return False
            End Try


            Nfe.Indentificacao.Ambiente = Nfe.Configuracao.Hambiente
            Nfe.Indentificacao.CodigoModeloDocumento = NfeModeloDocumento.NFE
            ' Any text other than "SAÍDA" maps to ENTRADA; empty text was already rejected above.
            Nfe.Indentificacao.TipoOperacao = IIf(cmbOperacao.Text = "SAÍDA", NfeTipoOperacao.SAIDA, NfeTipoOperacao.ENTRADA)
            ' IIf evaluates both branches and returns Object. A blank or non-numeric label becomes
            ' 0, for example on the first product of a new document.
            Nfe.Indentificacao.NumeroControle = IIf(IsNumeric(lblNumeroControle.Text), lblNumeroControle.Text, 0)
            Nfe.Indentificacao.NumeroOrcamento = IIf(IsNumeric(lblNumeroOrcamento.Text), lblNumeroOrcamento.Text, 0)
            Nfe.Indentificacao.NumeroNotaFiscal = IIf(IsNumeric(lblNumeroNota.Text), lblNumeroNota.Text, 0)
            Nfe.Indentificacao.NumeroSerie = IIf(IsNumeric(lblNumeroSerie.Text), lblNumeroSerie.Text, 0)
            Nfe.Indentificacao.FormatoImpressao = NFeFormatoImpressao.NORMAL_RETRATO

            ' The recipient state must be a two-letter code. Because this check runs after Nfe was
            ' created, the instance is dropped before returning.
            If Len(lblEstado.Text) <> 2 Then
                Nfe = Nothing
                MsgBox("Estado do destinatário não identificado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            ' A company state that differs from the recipient's, e.g. "SP" against "RJ", makes the
            ' operation interstate; equal states make it internal.
            If EstadoEmpresa <> lblEstado.Text Then
                Nfe.Indentificacao.DestinoDocumento = NFeDestino.OPERACAO_INTERESTADUAL
            Else
                Nfe.Indentificacao.DestinoDocumento = NFeDestino.OPERACAO_INTERNA
            End If

            Nfe.Indentificacao.TipoEmissao = NFeTipoEmissao.NORMAL

            ' The same checkbox also sets consumidorFinal further down, so the two fields always
            ' agree.
            If chkConsumidorFinal.Checked Then
                Nfe.Indentificacao.IndFinal = NFeIndicadorConsumidorFinal.CONSUMIDOR_FINAL
            Else
                Nfe.Indentificacao.IndFinal = NFeIndicadorConsumidorFinal.NAO
            End If

            ' Text matching none of these four cases leaves FinalidadeEmissao at whatever value
            ' the object already held.
            Select Case cmbFinalidade.Text
                Case "NORMAL"
                    Nfe.Indentificacao.FinalidadeEmissao = NFeFinalidadeEmissao.NORMAL
                Case "COMPLEMENTAR"
                    Nfe.Indentificacao.FinalidadeEmissao = NFeFinalidadeEmissao.COMPLEMENTAR
                Case "AJUSTE"
                    Nfe.Indentificacao.FinalidadeEmissao = NFeFinalidadeEmissao.AJUSTE
                Case "DEVOLUÇÃO/RETORNO"
                    Nfe.Indentificacao.FinalidadeEmissao = NFeFinalidadeEmissao.DEVOLUCAO
            End Select

            If chkConsumidorFinal.Checked Then
                Nfe.Indentificacao.consumidorFinal = NFeConsumidorFinal.SIM
            Else
                Nfe.Indentificacao.consumidorFinal = NFeConsumidorFinal.NAO
            End If

            Nfe.Indentificacao.IndicadorPresencial = NFeIndicadorPresenca.NAO_PRESENCIAL
            Nfe.Indentificacao.NaturezaOperacao = cmbNatureza.Text
            Nfe.Indentificacao.DataEmissao = CDate(dtpEmissao.EditValue)

            Nfe.Emitente.IdLojaCadastro = Idloja

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            ' Any text other than "CLIENTES" selects FORNECEDORES.
            Nfe.Destinatario.SetorCadastro = IIf(cmbCadastro.Text = "CLIENTES", SetorCadastro.CLIENTES, SetorCadastro.FORNECEDORES)

            ' CDbl is safe here because the recipient code passed IsNumeric above.
            Nfe.Destinatario.CodigoDestinatario = CDbl(txtCodigoDestinatario.Text)
            Nfe.Destinatario.IdLojaCadastro = Idloja
            Nfe.Destinatario.NomeFantasia = Trim(RemoveAcentos(lblFantasia.Text))
            ' The typed product code goes into both the internal code and cProd.
            Nfe.Produto.CodigoProdutoInterno = (txtCodigoProduto.Text)
            Nfe.Produto.cProd = (txtCodigoProduto.Text)
            Nfe.Produto.CFOP = lblCfop.Text
            '' Para gravar o numero de serie de algum modo no xml da NFE, colocaremos o numero de serie na informação adicional do produto. 
            Nfe.Produto.infAdProd = Trim(utilitarios.RemoveApostrofo(txtNumeroSerie.Text + " " + txtObsProduto.Text))
            Nfe.Produto.uCom = lblUnidade.Text
            Nfe.Produto.vUnCom = txtValorUnitario.Text
            Nfe.Produto.qCom = txtQtd.Text

            ' Optional amounts default to the string "0" when blank or non-numeric, so a missing
            ' discount, surcharge, freight or insurance value counts as zero.
            Nfe.Produto.vDesc = IIf(IsNumeric(txtDesconto.Text), txtDesconto.Text, "0")
            Nfe.Produto.vOutro = IIf(IsNumeric(txtAcrescimo.Text), txtAcrescimo.Text, "0")
            Nfe.Produto.vFrete = IIf(IsNumeric(txtValorFrete.Text), txtValorFrete.Text, "0")
            Nfe.Produto.vSeg = IIf(IsNumeric(txtValorSeguro.Text), txtValorSeguro.Text, "0")
            ' SubTotal and vProd both take lblSubTotal, while Liquido takes lblTotal, which was
            ' already checked to be positive.
            Nfe.Produto.SubTotal = lblSubTotal.Text
            Nfe.Produto.vProd = lblSubTotal.Text

            Nfe.Produto.Liquido = CDbl(lblTotal.Text)
            Nfe.Produto.IdLojaCadastro = Idloja

            Nfe.Produto.ValorIPI = IIf(IsNumeric(lblValorIpi.Text), lblValorIpi.Text, 0)
            Nfe.Produto.GrupoFiscal = cmbGrupoFiscal.Text
            Nfe.Produto.PMVAST = IIf(IsNumeric(txtpMVAST.Text), txtpMVAST.Text, 0)
            Nfe.Produto.PRedBCST = IIf(IsNumeric(txtpRedBCST.Text), txtpRedBCST.Text, 0)
            Nfe.Produto.PICMSST = IIf(IsNumeric(txtpICMSST.Text), txtpICMSST.Text, 0)

            ' The product is saved first. If a later step throws, the catch below discards Nfe and
            ' returns False, but it does not revert the product already saved.
            Try
                Nfe.GravaProduto()

                Nfe.Frete.IdLojaCadastro = Idloja
                ' This is read after Nfe.GravaProduto, so it carries whatever control number that
                ' call left in Indentificacao.
                Nfe.Frete.NumeroControle = Nfe.Indentificacao.NumeroControle
                Nfe.Frete.NumeroOrcamento = IIf(IsNumeric(lblNumeroOrcamento.Text), lblNumeroOrcamento.Text, 0)

                ' Text matching none of these four cases leaves ModuloFrete unchanged.
                Select Case cmbFrete.Text
                    Case "0=Por conta do emitente"
                        Nfe.Frete.ModuloFrete = NFeFrete.POR_CONTA_EMITENTE
                    Case "1=Por conta do destinatário/remetente"
                        Nfe.Frete.ModuloFrete = NFeFrete.POR_CONTA_DESTINATARIO_EMITENTE
                    Case "2=Por conta de terceiros"
                        Nfe.Frete.ModuloFrete = NFeFrete.POR_CONTA_TERCEIRO
                    Case "9=Sem frete"
                        Nfe.Frete.ModuloFrete = NFeFrete.SEM_FRETE
                End Select

                ' Numeric freight fields fall back to 0; the free-text volume fields are passed as
                ' typed.
                Nfe.Frete.CodigoTransportadora = IIf(IsNumeric(txtCodigoTransportadora.Text), txtCodigoTransportadora.Text, 0)
                Nfe.Frete.QtdVolume = IIf(IsNumeric(txtQtdVolumes.Text), txtQtdVolumes.Text, 0)
                Nfe.Frete.EspecieVolume = txtEspecieVolumes.Text
                Nfe.Frete.MarcaVolume = txtMarcaVolumes.Text
                Nfe.Frete.NumeracaoVolume = txtNumeracaoVolumes.Text
                Nfe.Frete.PesoBruto = IIf(IsNumeric(txtPesoBruto.Text), txtPesoBruto.Text, 0)
                Nfe.Frete.PesoLiquido = IIf(IsNumeric(txtPesoLiquido.Text), txtPesoLiquido.Text, 0)
                Nfe.Frete.GravaFrete()

                ' Writing the numbers back means the next product reads them again at the top of
                ' this method and is saved under the same document.
                lblNumeroControle.Text = Nfe.Indentificacao.NumeroControle
                lblNumeroOrcamento.Text = Nfe.Indentificacao.NumeroOrcamento
                lblNumeroNota.Text = Nfe.Indentificacao.NumeroNotaFiscal
                lblNumeroSerie.Text = Nfe.Indentificacao.NumeroSerie

                ' The product fields are cleared before both grids are reloaded, and the controls
                ' are re-enabled last.
                LimpaCampoProduto(True)

                CarregaProdutoNfeEmissao()
                CarregaFaturaLancada()

                DesabilitaCampos(False)

            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Return False
            End Try

            ' The instance is released after success, so the next call creates a new one.
            Nfe = Nothing

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function

#Region "Eventos para chamada dos eventos"

    ''' <summary>
    ''' The grid structure is built before the lists are loaded. NovoForm runs last and puts the
    ''' form into its starting state.
    ''' </summary>
    Private Sub frm_nfe_emissao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            DadosPadroes()
            CarregaGrupoFiscal()

            CriaEstruturaGrid()

            CarregaTransferencias()
            CarregaProdutosTransferenciaSelecionada()

            CarregaListagemOrcamento(True)
            CarregaProdutosProcura()
            HabilitaCamposProcura()

            NovoForm()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub frm_nfe_emissao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts are ignored while the form is disabled.
        If Not Me.Enabled Then Exit Sub

        ' These are separate Ifs rather than ElseIfs, but each one tests a different key, so at
        ' most one action runs per key press.
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then GerarNota()
        If e.KeyCode = Keys.Escape Then VoltaTela()

    End Sub

    Private Sub txtCodigoDestinatario_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoDestinatario.KeyDown
        If e.KeyCode = Keys.F2 Then ConsultaDestinatario()
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then ConsultaProduto()
    End Sub

    ''' <summary>
    ''' This one handler serves both the recipient code and the product code, so only digits reach
    ''' either field.
    ''' </summary>
    Private Sub txtCodigoDestinatario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoDestinatario.KeyPress, txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoDestinatario_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoDestinatario.EditValueChanged
        CarregaDestinatario()
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        CarregaProduto()
    End Sub

    ''' <summary>
    ''' The handler is shared by every monetary and percentage field; sender supplies the current
    ''' text of whichever field raised the event. An exception is swallowed, so the key goes through
    ''' unchanged.
    ''' </summary>
    Private Sub txtValorUnitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorUnitario.KeyPress, txtAcrescimo.KeyPress, txtDesconto.KeyPress, txtValorSeguro.KeyPress, txtValorFrete.KeyPress, txtValorDuplicata.KeyPress, txtpICMSST.KeyPress, txtpMVAST.KeyPress, txtpRedBCST.KeyPress
        Try
            Dim txttemp As DevExpress.XtraEditors.BaseEdit = sender
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txttemp.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A unit for which ProdutoEFracionado returns True accepts decimal input. Other units, or no
    ''' unit loaded yet, accept digits only.
    ''' </summary>
    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        Try
            If lblUnidade.Text <> "" Then
                If ProdutoEFracionado(lblUnidade.Text) Then
                    e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtd.Text)
                Else
                    e.KeyChar = SomenteNumeros(e)
                End If
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A change in any of these six fields recalculates the product values, keeping the labels that
    ''' GravaProduto reads current.
    ''' </summary>
    Private Sub txtQtd_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtd.EditValueChanged, txtValorUnitario.EditValueChanged, txtValorSeguro.EditValueChanged, txtValorFrete.EditValueChanged, txtDesconto.EditValueChanged, txtAcrescimo.EditValueChanged
        CalculaValorProduto()
    End Sub

    ''' <summary>
    ''' Pressing Enter here, or in txtAcrescimo below, saves the product; the Boolean result is
    ''' ignored.
    ''' </summary>
    Private Sub txtValorSeguro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorSeguro.KeyDown
        If e.KeyCode = Keys.Enter Then GravaProduto()
    End Sub

    Private Sub btnFaturamento_Click(sender As Object, e As EventArgs) Handles btnFaturamento.Click
        GravaDuplicata()
    End Sub

    Private Sub btnGerarNota_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarNota.ItemClick
        GerarNota()
    End Sub

    Private Sub txtValorDuplicata_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorDuplicata.KeyDown
        If e.KeyCode = Keys.Enter Then GravaDuplicata()
    End Sub

    Private Sub grdControlProduto_Click(sender As Object, e As EventArgs) Handles grdControlProduto.Click
        CarregaProdutoListaEmissao()
    End Sub

    Private Sub grdControlProduto_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProduto.KeyUp
        ' KeyUp is used so the grid selection has already moved before the row is loaded into the
        ' fields.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutoListaEmissao()
    End Sub

    Private Sub grdControlProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProduto.KeyDown
        ' Delete on the product grid removes the item; the invoice grid below has the same
        ' behavior for installments.
        If e.KeyCode = Keys.Delete Then ExcluiProdutoEmissao()
    End Sub

    Private Sub grdControlFatura_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFatura.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluiFatura()
    End Sub

    Private Sub grdControlFatura_Click(sender As Object, e As EventArgs) Handles grdControlFatura.Click
        CarregaCamposFatura()
    End Sub

    Private Sub grdControlFatura_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFatura.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaCamposFatura()
    End Sub

    Private Sub txtAcrescimo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAcrescimo.KeyDown
        If e.KeyCode = Keys.Enter Then GravaProduto()
    End Sub

#End Region

End Class
