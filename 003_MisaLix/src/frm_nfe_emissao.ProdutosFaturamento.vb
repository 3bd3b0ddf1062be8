' Handles the product and billing steps of an NF-e issuing form. CarregaCfopProduto fills the CFOP
' and the ICMS-ST percentages from the chosen fiscal group, and CalculaValorProduto turns the item
' fields into subtotal, IPI and total labels. CarregaProdutoNfeEmissao fills the product grid, and
' GravaDuplicata validates and saves an installment, then clears and reloads the billing area. The
' helper objects (utilitarios, grupoFiscal, NfeCalculo, cadastroProdutoCalculo, Nfe) are form
' fields created on demand, and all but utilitarios are usually set to Nothing after use. Most
' failures end in GravaErroGeral or a message box instead of propagating.
Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Picks the item CFOP by comparing the recipient's state with the company's state, and shows
    ''' the ICMS-ST inputs only for the substitution groups listed below.
    ''' </summary>
    Public Sub CarregaCfopProduto()
        Try

            ' An empty group means nothing is selected, so the method returns without hiding or
            ' changing any field.
            If cmbGrupoFiscal.Text = "" Then
                Exit Sub
            End If

            ' A recipient counts as loaded only if both name labels are filled and the code is
            ' numeric; otherwise the group choice is cleared so it can't remain without a
            ' recipient.
            If lblFantasia.Text = "" Or lblRazao.Text = "" Or Not IsNumeric(txtCodigoDestinatario.Text) Then
                MsgBox("Necessário selecionar o destinatário,operação cancelada!", vbCritical, "Gw")
                cmbGrupoFiscal.Text = ""
                Exit Sub
            End If

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' The ST inputs are hidden first, so choosing a non-ST group after an ST group hides
            ' the inputs that were shown before.
            lcipMVAST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcipICMSST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcipRedBCST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            grupoFiscal = New GrupoTributacao

            grupoFiscal.IdLojaCadastro = Idloja
            grupoFiscal.ModeloDocumento = NfeModeloDocumento.NFE

            ' The shared Ibge helper holds one result at a time: set EstadoProcura, call
            ' ObterCodigoEstado, then read NomeCompletoEstado. The origin name must be copied
            ' before the second lookup overwrites it.
            utilitarios.Ibge.EstadoProcura = EstadoEmpresa
            utilitarios.Ibge.ObterCodigoEstado()
            grupoFiscal.EstadoOrigem = utilitarios.Ibge.NomeCompletoEstado

            utilitarios.Ibge.EstadoProcura = lblEstado.Text
            utilitarios.Ibge.ObterCodigoEstado()
            grupoFiscal.EstadoDestino = utilitarios.Ibge.NomeCompletoEstado

            ' The CFOP choice compares the two state labels directly, not the full names found
            ' above; when lblEstado equals EstadoEmpresa, CfopDentro is used, and any other value
            ' gives CfopFora.
            If grupoFiscal.CarregaRegistroSelecionado(cmbGrupoFiscal.Text) Then
                If lblEstado.Text = EstadoEmpresa Then
                    lblCfop.Text = grupoFiscal.CfopDentro
                Else
                    lblCfop.Text = grupoFiscal.CfopFora
                End If

                ' These cases match the full description text exactly, so any other group text
                ' leaves the ST inputs hidden and their text boxes unchanged.
                Select Case grupoFiscal.GrupoIcms

                    Case "10=Tributada e com cobrança do ICMS por substituição tributária", _
                         "30=Isenta ou não tributada e com cobrança do ICMS por substituição tributária", _
                         "70=Com redução de base de cálculo e cobrança do ICMS por substituição tributária", _
                         "201=Tributada pelo Simples Nacional com permissão de crédito e com cobrança do ICMS por Substituição", _
                         "202=Tributada pelo Simples Nacional sem permissão de crédito e com cobrança do ICMS por Substituição Tributária", _
                         "203- Isenção do ICMS nos Simples Nacional para faixa de receita bruta e com cobrança do ICMS por Substituição Tributária"

                        lcipMVAST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcipICMSST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        lcipRedBCST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        ' All three ST percentages come from the group's Icms00 properties,
                        ' whichever of the listed groups was matched.
                        txtpICMSST.Text = grupoFiscal.Icms00pICMSST
                        txtpMVAST.Text = grupoFiscal.Icms00pMVAST
                        txtpRedBCST.Text = grupoFiscal.Icms00pRedBCST

                End Select
            Else

                ' The new message goes in front of the existing text, so the newest occurrence
                ' appears first.
                lblOcorrencia.Text = "Grupo Fiscal não cadastrado!" & vbNewLine & lblOcorrencia.Text
                cmbGrupoFiscal.Text = ""

            End If

            ' A new GrupoTributacao is built on every call, and none is kept between selections.
            grupoFiscal = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every item input and result label, including the ST percentages; pass False to clear
    ''' without moving focus to the product code.
    ''' </summary>
    Public Sub LimpaCampoProduto(Optional focarCodigo As Boolean = True)
        Try
            txtpICMSST.Text = ""
            txtpMVAST.Text = ""
            txtpRedBCST.Text = ""

            cmbGrupoFiscal.Text = ""
            lblValorIpi.Text = ""
            txtCodigoProduto.Text = ""
            lblDescricao.Text = ""
            lblCfop.Text = ""
            txtNumeroSerie.Text = ""
            txtObsProduto.Text = ""
            txtValorUnitario.Text = ""
            txtQtd.Text = ""
            lblUnidade.Text = ""
            lblSubTotal.Text = ""
            txtDesconto.Text = ""
            txtAcrescimo.Text = ""
            txtValorFrete.Text = ""
            txtValorSeguro.Text = ""
            lblTotal.Text = ""

            If focarCodigo Then
                txtCodigoProduto.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any box that is not numeric counts as zero. Total = unit × qty + addition + freight +
    ''' insurance + IPI − discount; e.g. unit 10, qty 3, freight 2, discount 5, no IPI gives
    ''' subtotal 30 and total 27.
    ''' </summary>
    Public Sub CalculaValorProduto()
        Try
            Dim ValorUnitario As Double = 0
            Dim Qtd As Double = 0
            Dim Desconto As Double = 0
            Dim Acrescimo As Double = 0
            Dim ValorFrete As Double = 0
            Dim ValorSeguro As Double = 0
            Dim ValorIpi As Decimal = 0.0
            Dim SubTotal As Double = 0.0

            If IsNothing(NfeCalculo) Then
                NfeCalculo = New cls_nfe
            End If

            ' These assignments rely on VB's implicit String-to-Double conversion, which follows
            ' the current culture's decimal separator.
            If IsNumeric(txtValorUnitario.Text) Then
                ValorUnitario = txtValorUnitario.Text
            End If

            If IsNumeric(txtQtd.Text) Then
                Qtd = txtQtd.Text
            End If

            If IsNumeric(txtDesconto.Text) Then
                Desconto = txtDesconto.Text
            End If

            If IsNumeric(txtAcrescimo.Text) Then
                Acrescimo = txtAcrescimo.Text
            End If

            If IsNumeric(txtValorFrete.Text) Then
                ValorFrete = txtValorFrete.Text
            End If

            If IsNumeric(txtValorSeguro.Text) Then
                ValorSeguro = txtValorSeguro.Text
            End If

            Try
                ' The subtotal label is written before the IPI lookup, so it is updated even when
                ' a later step exits early.
                lblSubTotal.Text = FormataMoedaBrasil2CasasDecimais(ValorUnitario * Qtd)
                SubTotal = (ValorUnitario * Qtd)

                ' IPI is calculated only for a numeric product code; otherwise ValorIpi stays 0
                ' and the total has no IPI.
                If IsNumeric(txtCodigoProduto.Text) Then

                    NfeCalculo.Produto.Imposto.IPI.IdLojaCadastro = Idloja
                    NfeCalculo.Produto.Imposto.IPI.CodigoProduto = txtCodigoProduto.Text
                    ' The IPI base adds addition, freight and insurance to the subtotal but does
                    ' not subtract the discount; e.g. subtotal 30 with freight 2 gives a base of
                    ' 32.
                    NfeCalculo.Produto.Imposto.IPI.vBC = SubTotal + Acrescimo + ValorFrete + ValorSeguro

                    If IsNothing(cadastroProdutoCalculo) Then
                        cadastroProdutoCalculo = New cls_produto_venda
                    End If

                    cadastroProdutoCalculo.CodigoProduto = txtCodigoProduto.Text
                    cadastroProdutoCalculo.IdLojaCadastro = Idloja

                    Try
                        ' If the product can't be loaded, the method exits before the total and
                        ' IPI labels are written, so those labels keep their earlier values.
                        If Not cadastroProdutoCalculo.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") Then
                            Exit Sub
                        End If
                    Catch ex As Exception
                        cadastroProdutoCalculo = Nothing
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub
                    End Try

                    ' A product with no NF-e fiscal group leaves the method here, again without
                    ' writing the total or IPI labels.
                    If cadastroProdutoCalculo.GrupoFiscalNFe = "" Then
                        cadastroProdutoCalculo = Nothing
                        Exit Sub
                    End If

                    NfeCalculo.Produto.Imposto.IPI.GrupoIPI = cadastroProdutoCalculo.GrupoFiscalNFe

                    NfeCalculo.Produto.Imposto.IPI.IdLojaCadastro = Idloja
                    NfeCalculo.Produto.Imposto.IPI.CodigoProduto = txtCodigoProduto.Text

                    ValorIpi = NfeCalculo.Produto.Imposto.IPI.CalculaValorIPI

                    cadastroProdutoCalculo = Nothing

                End If

                ' ValorIpi is Decimal and the other values are Double, so VB converts the sum to
                ' Double before formatting.
                lblTotal.Text = FormataMoedaBrasil2CasasDecimais(SubTotal + Acrescimo + ValorFrete + ValorSeguro + ValorIpi - Desconto)
                lblValorIpi.Text = FormataMoedaBrasil2CasasDecimais(ValorIpi)

                ' NfeCalculo is released only on this path; the early exits above leave the
                ' instance in place for the next call.
                NfeCalculo = Nothing

            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this sets Enabled to the argument: True enables the header fields and
    ''' False locks them.
    ''' </summary>
    Public Sub DesabilitaCampos(habilitar As Boolean)
        Try
            cmbOperacao.Enabled = habilitar
            cmbFinalidade.Enabled = habilitar
            dtpEmissao.Enabled = habilitar
            cmbNatureza.Enabled = habilitar
            cmbCadastro.Enabled = habilitar
            txtCodigoDestinatario.Enabled = habilitar
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid is cleared first, so a missing or non-positive control number shows an empty grid
    ''' instead of the previous note's products.
    ''' </summary>
    Public Sub CarregaProdutoNfeEmissao()
        Try
            grdControlProduto.DataSource = Nothing
            If Not IsNumeric(lblNumeroControle.Text) Then
                Exit Sub
            End If

            ' This comparison converts the label text to a number, which is reliable here only
            ' because of the IsNumeric check just above.
            If lblNumeroControle.Text <= 0 Then
                Exit Sub
            End If

            If IsNothing(Nfe) Then
                Nfe = New cls_nfe
            End If

            Nfe.Indentificacao.IdLojaCadastro = Idloja
            Nfe.Indentificacao.NumeroControle = lblNumeroControle.Text

            Try
                ' If loading fails, the grid stays empty because its DataSource was already
                ' cleared.
                grdControlProduto.DataSource = Nfe.CarregaProdutoNfeEmissao
                grdViewProduto.BestFitColumns()
            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            Nfe = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: a numeric, positive control number, then a valid due date not earlier
    ''' than today, then a numeric, positive amount; the first failing check shows a message and
    ''' nothing is saved.
    ''' </summary>
    Public Sub GravaDuplicata()
        Try
            If Not IsNumeric(lblNumeroControle.Text) Then
                MsgBox("Necessário lançamento de pelo menos 1 produto,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            If lblNumeroControle.Text <= 0 Then
                MsgBox("Necessário lançamento de pelo menos 1 produto,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            If Not IsDate(dtpVencimentoDupliacata.EditValue) Then
                MsgBox("Data de Vencimento da Duplicata inválida,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            ' Comparing with Date.Now.Date lets a due date equal to today pass while any earlier
            ' day is refused.
            If CDate(dtpVencimentoDupliacata.EditValue) < Date.Now.Date Then
                MsgBox("Data de vencimento inválida,inferior a data atual,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            If Not IsNumeric(txtValorDuplicata.Text) Then
                MsgBox("Valor da Duplicata inválido,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            If txtValorDuplicata.Text <= 0 Then
                MsgBox("Valor da Duplicata inválido,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            If IsNothing(Nfe) Then
                Nfe = New cls_nfe
            End If

            Nfe.Faturamento.IdLancamento = txtIdLancamentoFatura.Text
            Nfe.Faturamento.IdLojaCadastro = Idloja
            Nfe.Faturamento.NumeroControle = lblNumeroControle.Text
            Nfe.Faturamento.NumeroOrcamento = lblNumeroOrcamento.Text
            Nfe.Faturamento.vDup = txtValorDuplicata.Text
            Nfe.Faturamento.nDup = txtNumeroDuplicata.Text
            Nfe.Faturamento.dVenc = dtpVencimentoDupliacata.EditValue

            Try
                Nfe.Faturamento.DataEmissao = dtpEmissao.EditValue

                Nfe.Produto.IdLojaCadastro = Idloja
                Nfe.Produto.NumeroControle = lblNumeroControle.Text

                ' The base value is the product total for this note, so Produto must get the store
                ' id and control number before ObterTotalProdutoServico is called.
                Nfe.Faturamento.ValorBaseCalculo = Nfe.Produto.ObterTotalProdutoServico

                ' Clearing and reloading happen only after a successful save; if saving throws,
                ' the typed values stay in place so the entry can be retried.
                Nfe.Faturamento.GravaFaturamento()
                LimpaCamposFaturamento()
                CarregaFaturaLancada()
            Catch ex As Exception
                Nfe = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            Nfe = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the id, number and value of the installment, leaving the due date as it is, and
    ''' moves focus to the number for the next entry.
    ''' </summary>
    Public Sub LimpaCamposFaturamento()
        Try
            txtIdLancamentoFatura.Text = ""
            txtNumeroDuplicata.Text = ""
            txtValorDuplicata.Text = ""

            txtNumeroDuplicata.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
