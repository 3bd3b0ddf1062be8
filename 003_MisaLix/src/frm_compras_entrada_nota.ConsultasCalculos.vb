' Runs the purchase invoice entry screen. It looks up products and suppliers through a shared
' lookup dialog, copies the focused grid row into the edit fields, and computes line and invoice
' totals. An entry can be started from a purchase order, an XML file or a pending invoice. A
' numeric control number in txtNumeroControle marks an entry as in progress, and the XML import,
' pending-invoice and pending-order routines refuse to start another while it is set. F2 opens the
' lookups, Enter moves focus or saves the item, and KeyPress handlers filter characters by field
' kind. Most routines send errors to GravaErroGeral instead of letting them propagate.
Partial Public Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funcoes/Sub Rotinas"

    ''' <summary>
    ''' FormConsultaPadrao is set to the product mode before the shared lookup opens. The supplier
    ''' query and the focus change run only after the modal dialog closes.
    ''' </summary>
    Private Sub AbreConsultaProduto()
        Try
            '
            ' exibe a consulta padrão
            '
            FormConsultaPadrao = "COMPRAS ENTRADA NOTA PRODUTO"
            ' ShowDialog blocks until the user closes the lookup, so ConsultaFornecedor sees
            ' whatever the dialog left selected.
            frm_consulta_padrao.ShowDialog()
            '
            ' consulta fornecedor do produto 
            '
            ConsultaFornecedor()
            '
            ' posiciona o foco no codigo do produto 
            '
            txtCodigoProduto.Select()

        Catch ex As Exception
            ' Inside a Catch, VB fills Err from the caught exception, so Err.Number and
            ' Err.Description describe the same failure as ex.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the product lookup, in supplier mode. No query runs here; the supplier is
    ''' loaded by txtCodigoFornecedor_EditValueChanged when the code text changes.
    ''' </summary>
    Private Sub AbreFormFornecedor()
        Try
            '
            ' exibe a consulta padrão
            FormConsultaPadrao = "COMPRAS ENTRADA NOTA FORNECEDOR"
            frm_consulta_padrao.ShowDialog()
            '
            ' posiciona o foco no codigo do fornecedor 
            '
            txtCodigoFornecedor.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the line total as quantity × unit price + surcharge − discount. Any field whose
    ''' text is not numeric counts as 0. Example: qty 3, unit 10,50, surcharge 2, discount 1 gives
    ''' 31,50 + 2 − 1 = 32,50. Nothing clamps the result, so a discount larger than the rest gives a
    ''' negative total. Errors here are shown in a message box rather than logged.
    ''' </summary>
    Private Sub CalculaValorProduto()

        Try
            '
            ' calcula o total do produto 
            '
            Dim TotalProduto As Double
            Dim Acrescimo As Double
            Dim desconto As Double
            Dim QtdeProduto As Double
            Dim ValorUnitario As Double


            ' A blank or non-numeric field becomes 0, so a partly filled line still produces a
            ' total instead of failing.
            If Not IsNumeric(txtValorUnitario.Text) Then
                ValorUnitario = 0
            Else
                ' The implicit String-to-Double conversion uses the current culture, the same as
                ' the IsNumeric check above it.
                ValorUnitario = txtValorUnitario.Text
            End If

            If Not IsNumeric(txtQtd.Text) Then
                QtdeProduto = 0
            Else
                QtdeProduto = txtQtd.Text
            End If


            If Not IsNumeric(txtAcrescimo.Text) Then
                Acrescimo = 0
            Else
                Acrescimo = txtAcrescimo.Text
            End If

            If Not IsNumeric(txtDescontoProduto.Text) Then
                desconto = 0
            Else
                desconto = txtDescontoProduto.Text
            End If

            ' With qty 0 or a blank unit price, the total reduces to surcharge − discount.
            TotalProduto = (QtdeProduto * ValorUnitario) + Acrescimo - desconto

            ' Only the formatted text is stored; the Double is not kept anywhere else.
            txtTotalProduto.Text = FormataMoedaBrasil2CasasDecimais(TotalProduto)

        Catch ex As Exception
            '
            ' apresenta a mensagem do erro
            '
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the focused product row into the line edit fields. idLancamentoProduto is cleared
    ''' first, so when the grid is empty or no data row is focused it stays empty and no row counts
    ''' as selected. Column names must match the grid's data columns exactly. A missing column
    ''' throws midway and is logged, leaving the fields only partly filled.
    ''' </summary>
    Private Sub CarregaDadosGridSelecionado()
        Try
            '
            ' grava dados selecionado na variavel auxiliar
            '
            Dim DrGrid As DataRow
            '
            ' limpar identificador selecionado
            '
            idLancamentoProduto = ""
            '
            ' verificar se existe registro no Grid
            '
            If grdViewProdutos.RowCount > 0 Then

                ' GetFocusedDataRow returns Nothing when the focused handle is not a data row,
                ' which the check below guards against.
                DrGrid = Me.grdViewProdutos.GetFocusedDataRow()

                If IsNothing(DrGrid) = False Then
                    '
                    ' guardiana da variavel global
                    '
                    idLancamentoProduto = DrGrid("id").ToString()
                    txtCodigoProduto.Text = DrGrid("Cód.Int").ToString()
                    txtDescricaoProduto.Text = DrGrid("Descrição").ToString()
                    txtValorUnitario.Text = DrGrid("V.Unitário").ToString()
                    txtAcrescimo.Text = DrGrid("Acréscimo").ToString()
                    txtDescontoProduto.Text = DrGrid("Desconto").ToString()
                    txtQtd.Text = DrGrid("Qtd").ToString()
                    txtFator.Text = DrGrid("Fator").ToString()
                    cmbUndCompra.Text = DrGrid("Und.Compra").ToString()
                    cmbUndVenda.Text = DrGrid("Und.Venda").ToString()
                    txtGrupo.Text = DrGrid("Grupo").ToString()
                    txtSubGrupo.Text = DrGrid("Subgrupo").ToString()
                    txtPlano1.Text = DrGrid("Plano1").ToString()
                    txtPlano2.Text = DrGrid("Plano2").ToString()
                    txtPlano3.Text = DrGrid("Plano3").ToString()
                    txtPlano4.Text = DrGrid("Plano4").ToString()
                    ' Only the exact text "SIM" checks the box; any other value, including empty,
                    ' unchecks it.
                    chkEstoque.Checked = IIf(DrGrid("Estoque").ToString() = "SIM", True, False)

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a manual entry from a purchase order. It validates the invoice number, model and
    ''' series, defaults the emission date, and confirms the order exists. It then fills the
    ''' NotaFiscal header, records the order's products, reads back the control number and reloads
    ''' the screen from it. Every validation failure exits before any NotaFiscal field is written.
    ''' </summary>
    Private Sub CarregaPedidoGerado()
        Try
            '
            ' verificar sequencia
            '
            If IsNumeric(txtNumeroPedido.Text) And IsNumeric(txtNumeroControle.Text) = False Then

                ' Each check below warns, focuses the offending field and exits, so the user fixes
                ' one field at a time.
                If IsNumeric(txtNumeroNotaFiscal.Text) = False Then
                    '
                    ' mensagem de aviso 
                    '
                    MsgBox("Necessário informar o numero da nota fiscal,operação cancelada!", vbCritical, "Gw")
                    '
                    ' saida 
                    '
                    txtNumeroNotaFiscal.Focus()
                    Exit Sub

                End If

                If IsNumeric(txtModeloNf.Text) = False Then
                    '
                    ' mensagem de aviso 
                    '
                    MsgBox("Necessário informar o modelo da nota fiscal,operação cancelada!", vbCritical, "Gw")
                    '
                    ' saida 
                    '
                    txtModeloNf.Focus()
                    Exit Sub

                End If

                If IsNumeric(txtSerieNf.Text) = False Then
                    '
                    ' mensagem de aviso 
                    '
                    MsgBox("Necessário informar o numero de série da nota fiscal,operação cancelada!", vbCritical, "Gw")
                    '
                    ' saida 
                    '
                    txtSerieNf.Focus()
                    Exit Sub

                End If

                ' An empty or invalid emission date is replaced by today's date with no time part,
                ' so the header never gets a blank date.
                If IsDate(dtpEmissao.EditValue) = False Then
                    dtpEmissao.EditValue = Date.Now().Date
                End If

                ' The order is looked up by both store and number, so the same number in another
                ' store is not matched.
                ComprasPedido.IdLojaCadastro = Idloja
                ComprasPedido.numeroPedido = txtNumeroPedido.Text

                ' A missing order aborts here, before the invoice header is touched.
                If ComprasPedido.ConsultaNumeroPedido() = False Then
                    '
                    ' mensagem de aviso 
                    '
                    MsgBox("Numero do pedido não encontrado,operação cancelada!", vbCritical, "Gw")
                    '
                    ' saida 
                    '
                    txtNumeroPedido.Focus()
                    Exit Sub

                End If
                '
                ' gravar cabeçalho da nota fiscal
                '
                NotaFiscal.TipoEntrada = "Manual"
                ' Header fields are filled only after every validation has passed.
                NotaFiscal.IdLojaCadastro = Idloja
                ' Entry type is fixed to "Manual" and the control number is reset to empty before
                ' the save assigns one.
                NotaFiscal.IdentificacaoNFe.DataEmissao = dtpEmissao.EditValue
                NotaFiscal.IdentificacaoNFe.nNF = txtNumeroNotaFiscal.Text
                ' The bonus flag is stored as the string "1" or "0", not as a Boolean.
                NotaFiscal.Bonificada = IIf(chkBonificada.Checked = True, "1", "0")
                NotaFiscal.NumeroControle = ""
                ' The model text goes into the property named modulo.
                NotaFiscal.IdentificacaoNFe.modulo = txtModeloNf.Text
                NotaFiscal.IdentificacaoNFe.serie = txtSerieNf.Text
                ' Once the header is complete, GravaProdutoPedidoCompra records the order items.
                ' The control number it yields is then placed in txtNumeroControle, which makes
                ' CarregaInformacoesNfe load the new entry. Finally the line fields are cleared,
                ' editing is unlocked and the order field is disabled.
                NotaFiscal.NumeroPedidoCompra = txtNumeroPedido.Text
                '
                ' gravar produto do pedido na listalancamento
                '
                NotaFiscal.GravaProdutoPedidoCompra()
                '
                ' obter o numero de controle 
                '
                txtNumeroControle.Text = NotaFiscal.ObterNumeroControleNfe
                '
                ' carregar 
                '
                CarregaInformacoesNfe()
                '
                ' limpar lançamento de produto 
                '
                LimpaCamposLancamento()
                '
                ' desbloqueia edição
                '
                DesabilitaCampos(False)
                '
                ' bloquear campo 
                '
                txtNumeroPedido.Enabled = False
                '
                ' posiciona no primeiro campo 
                '
                dtpEmissao.Focus()

            Else
                ' Reached when no order number was typed or an entry is already active.
                dtpEmissao.Focus()
            End If

        Catch ex As Exception
            ' Any failure after the header fields were set leaves them assigned on NotaFiscal;
            ' only the error is logged.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imports an invoice from an XML file. It refuses when an entry is active, resets the form,
    ''' marks the import as XML, and reads the chosen file. LerArquivoXml returns text that counts
    ''' as success only when numeric, in which case it is the control number. On success the screen
    ''' is reloaded and the values that come from the file are locked. On any other outcome the XML
    ''' flags are turned back off.
    ''' </summary>
    Private Sub AbreArquivoXml()
        Try
            '
            ' abre arquivo 
            '
            If IsNumeric(txtNumeroControle.Text) Then
                ' Guard shared with the pending-invoice and pending-order routines: a numeric
                ' control number means an entry is still open.
                MsgBox("Já existe uma nota fiscal em lançamento,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            '
            ' inicia um novo formulario 
            '
            Call NovoForm()
            '
            ' parametro global 
            '
            ImportacaoXml = True
            '
            ' identificar da loja 
            '
            NotaFiscal.IdLojaCadastro = Idloja
            '
            ' importação como  xml
            '
            NotaFiscal.EntradaXml = ImportacaoXml
            '
            Dim myStream As System.IO.Stream = Nothing
            '
            ' numero de controle retornado pela leitura do xml
            '
            Dim caminhoXml As String
            '
            ' seleciona o arquivo 
            '
            Using openFileDialog1 As New OpenFileDialog()
            '
            openFileDialog1.Filter = "xml (*.xml)|*.xml"
            openFileDialog1.FilterIndex = 2
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            openFileDialog1.RestoreDirectory = True
            '
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Try

                    ' caminho nome e arquivo selecionado  
                    Dim pathArquivoSelecinado As String = openFileDialog1.FileName
                    '
                    ' verificar caminho do arquivo 
                    '
                    If System.IO.File.Exists(pathArquivoSelecinado) Then
                        '
                        ' inicializa barra de progresso 
                        '
                        utilitarios.BarraProgressoInicializa(Me)
                        ' This inner Try exists so the form is re-enabled and the progress bar
                        ' closed even when reading the file throws.
                        Try
                            '
                            ' desabilita form 
                            '
                            Me.Enabled = False
                            '
                            ' leitura das informação contida no arquivo xml
                            '
                            caminhoXml = NotaFiscal.LerArquivoXml(openFileDialog1.FileName, utilitarios)

                            ' A non-numeric result is treated as a failed read; the form is
                            ' unlocked without loading anything.
                            If IsNumeric(caminhoXml) = True Then
                                '
                                ' recarregar na tela 
                                txtNumeroControle.Text = caminhoXml
                                '
                                ' carregar informações da NFE
                                '
                                CarregaInformacoesNfe()
                                '
                                ' carregar informação da fatura 
                                '
                                CarregaInformacaoFaturaLista()
                                '
                                ' habilitar tela 
                                '
                                Me.Enabled = True
                                '
                                ' desbloquear edição pos gravação 
                                '
                                DesabilitaCampos(False)
                                '
                                ' bloquear imputação 
                                '
                                txtValorUnitario.Enabled = False
                                ' Item prices and quantities are disabled after an XML import, so
                                ' the line total cannot drift from the file's values.
                                txtQtd.Enabled = False
                                txtAcrescimo.Enabled = False
                                txtDescontoProduto.Enabled = False
                                ' fechar progresso
                                '
                                Call utilitarios.BarraProgressoFecha()
                                '
                                ' bloquear edição 
                                '
                                txtValorIPI.Properties.ReadOnly = True
                                ' The header totals are made ReadOnly rather than disabled, so
                                ' they stay readable but cannot be edited after import.
                                txtValorSt.Properties.ReadOnly = True
                                txtValorFrete.Properties.ReadOnly = True
                                txtValorSeguro.Properties.ReadOnly = True
                                txtValorAcrescimo.Properties.ReadOnly = True
                                txtValorDesconto.Properties.ReadOnly = True
                                '
                                ' posicionar cursor para edição 
                                '
                                txtCodigoProduto.Focus()

                            Else
                                '
                                ' permitir usar form
                                '
                                Me.Enabled = True
                                '
                                ' cancela importação xml
                                '
                                ImportacaoXml = False
                                '
                                ' fechar progresso
                                '
                                Call utilitarios.BarraProgressoFecha()

                            End If

                        Catch ex As Exception
                            '
                            ' permitir usar form
                            '
                            Me.Enabled = True
                            '
                            ' cancela importação xml
                            '
                            ImportacaoXml = False
                            '
                            ' fechar progresso
                            '
                            Call utilitarios.BarraProgressoFecha()
                            '
                            ' apresenta a mensagem do erro
                            '
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                        End Try

                    Else

                        ' caso nao encontrar arquivo
                        NotaFiscal.EntradaXml = False
                        ' When the selected path does not exist, both XML flags are reset, but the
                        ' form has already been cleared by NovoForm.
                        ImportacaoXml = False
                    End If


                Catch Ex As Exception
                    '
                    ' exceção
                    '
                Finally

                End Try

            Else

                ' caso nao selecionar arquivo 
                NotaFiscal.EntradaXml = False
                ' A cancelled dialog resets both XML flags, so a later manual entry is not treated
                ' as an import.
                ImportacaoXml = False
            End If
            End Using

        Catch ex As Exception
            ' Errors raised before or around the dialog are logged; the form's enabled state is
            ' not changed here.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Computes the invoice total as products + ST + freight + insurance + surcharge + IPI −
    ''' discount. Non-numeric fields count as 0. Example: products 1000, IPI 50, ST 30, freight 20,
    ''' insurance 10, surcharge 5, discount 15 gives 1115 − 15 = 1100. The products value is read
    ''' from txtValorProduto as it stands; this routine does not recompute it from the lines.
    ''' </summary>
    Private Sub CalculaTotalNfe()
        Try
            '
            ' calcula o total da nota fiscal 
            '
            Dim TotalProduto As Double = 0
            Dim TotalIpi As Double = 0
            Dim TotalSt As Double = 0
            Dim TotalFrete As Double = 0
            Dim TotalSeguro As Double = 0
            Dim TotalDesconto As Double = 0
            Dim TotalAcrescimo As Double = 0
            Dim TotalNFe As Double = 0

            ' Each field is converted only when IsNumeric accepts it, so an empty box leaves its
            ' variable at 0.
            If IsNumeric(txtValorIPI.Text) Then TotalIpi = txtValorIPI.Text
            If IsNumeric(txtValorProduto.Text) Then TotalProduto = txtValorProduto.Text
            If IsNumeric(txtValorSt.Text) Then TotalSt = txtValorSt.Text
            If IsNumeric(txtValorFrete.Text) Then TotalFrete = txtValorFrete.Text
            If IsNumeric(txtValorSeguro.Text) Then TotalSeguro = txtValorSeguro.Text
            If IsNumeric(txtValorDesconto.Text) Then TotalDesconto = txtValorDesconto.Text
            If IsNumeric(txtValorAcrescimo.Text) Then TotalAcrescimo = txtValorAcrescimo.Text

            ' Discount is the only subtracted term; every other charge increases the total.
            TotalNFe = TotalProduto + TotalSt + TotalFrete + TotalSeguro + TotalAcrescimo + TotalIpi - TotalDesconto

            txtValorNfe.Text = FormataMoedaBrasil2CasasDecimais(TotalNFe)

        Catch ex As Exception

            ' Failures are logged and txtValorNfe keeps its previous text.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resumes a pending invoice chosen in the pending grid. Its "Nº Ctrl" value becomes the
    ''' control number, then the invoice and its billing list are loaded and the entry tab is shown.
    ''' The guard blocks this when an entry is already open.
    ''' </summary>
    Private Sub CarregaNfePendenteLancamento()
        Try

            Dim drAuxiliar As DataRow
            '
            ' verificar se existe registro selecionado
            '
            If grdViewNfPendente.RowCount > 0 Then
                '
                ' guardiana da variavel global
                '
                drAuxiliar = Me.grdViewNfPendente.GetFocusedDataRow()
                '
                ' verificar se pode ser selecionado
                '
                If IsNothing(drAuxiliar) = False Then

                    ' Checked after confirming a row exists, so an empty grid exits silently while
                    ' an open entry shows a warning.
                    If IsNumeric(txtNumeroControle.Text) = True Then
                        '
                        ' mensagem de aviso 
                        '
                        MsgBox("Já existe um lançamento pendente,operação cancelada!", vbCritical, "Gw")
                        '
                        ' sair
                        '
                        Exit Sub

                    End If
                    '
                    ' carrega selecionado
                    '
                    txtNumeroControle.Text = drAuxiliar("Nº Ctrl").ToString()
                    '
                    ' carregar informações da NFE
                    '
                    CarregaInformacoesNfe()
                    '
                    ' carregar informação da fatura 
                    '
                    CarregaInformacaoFaturaLista()

                    ' The entry tab is shown only after the data is loaded, so it opens already
                    ' filled.
                    Aba_EntradaNota.Show()
                    '
                    ' desbloquear edição pos gravação 
                    '
                    DesabilitaCampos(False)
                    '
                    ' posicionoar 
                    txtNumeroPedido.Focus()
                End If

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Starts an entry from the order focused in the pending-orders grid. It copies the order
    ''' number into txtNumeroPedido and delegates all validation and saving to CarregaPedidoGerado.
    ''' The entry tab is shown afterwards whatever that routine decided.
    ''' </summary>
    Private Sub CarregaPedidoSelecionadoLista()
        Try

            Dim drAuxiliar As DataRow
            '
            ' verificar se existe registro selecionado
            '
            If grdViewPedidoPendentes.RowCount > 0 Then
                '
                ' guardiana da variavel global
                '
                drAuxiliar = Me.grdViewPedidoPendentes.GetFocusedDataRow()
                '
                ' verificar se pode ser selecionado
                '
                If IsNothing(drAuxiliar) = False Then
                    '
                    ' carrega numero do pedido ao campo
                    '
                    If IsNumeric(txtNumeroControle.Text) = True Then
                        ' Same open-entry guard as the XML import, checked before the order number
                        ' field is overwritten.
                        MsgBox("Já existe uma nota fiscal em lançamento,operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    End If
                    ' CarregaPedidoGerado reads this field, so it must be set before the call.
                    txtNumeroPedido.Text = drAuxiliar("Nº Pedido").ToString()
                    '
                    ' carregar pedido as itens 
                    '
                    CarregaPedidoGerado()
                    '
                    ' selecionar aba 
                    '
                    Aba_EntradaNota.Show()
                    '
                    ' posicionoar 
                    '
                    txtCodigoProduto.Focus()
                End If

            End If

        Catch ex As Exception

            ' Errors raised inside CarregaPedidoGerado are logged there, so only failures in this
            ' routine's own steps reach this handler.
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

#End Region

#Region "Evento do Formulário"

    ''' <summary>
    ''' The form-level KeyPress sees keys typed in child controls only when the form's KeyPreview is
    ''' on. Each key is uppercased, then stripped of accents. RemoveAcentos must return exactly one
    ''' character, because Convert.ToChar(String) throws otherwise and this handler has no Try.
    ''' </summary>
    Private Sub frm_compras_entrada_nota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        '
        ' deixa maiusculo
        '
        e.KeyChar = Char.ToUpper(e.KeyChar)
        '
        ' remover acentuação
        '
        e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))

    End Sub

    ''' <summary>
    ''' Builds the grid structure, loads company defaults, companies and the stock sector, then
    ''' calls NovoForm last so the reset runs after the data it depends on is loaded.
    ''' </summary>
    Private Sub frm_compras_entrada_nota_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        ' cria estrutura do grid
        '
        CriaEstruturaGrid()
        '
        ' carrega dados padrões empresa 
        '
        Call DadosPadroes()
        '
        ' carrega empresas
        '
        Call CarregaEmpresas()
        '
        ' selecionar informação Estoque
        '
        Call SelecionaSetorEstoque(True)
        '
        ' sub rotina iniciar form
        '
        NovoForm()

    End Sub

#End Region

#Region "Textbox/Controles"

    ''' <summary>
    ''' Shared by the invoice number, model, series, order number and supplier code fields.
    ''' SomenteNumeros returns the character to keep in place of the typed one.
    ''' </summary>
    Private Sub txtNumeroNotaFiscal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroNotaFiscal.KeyPress, txtModeloNf.KeyPress, txtSerieNf.KeyPress, txtNumeroPedido.KeyPress, txtCodigoFornecedor.KeyPress
        '
        ' somente numeros 
        '
        e.KeyChar = SomenteNumeros(e)

    End Sub

    ''' <summary>
    ''' Non-numeric text is cleared before ConsultaFornecedor runs, so the supplier query only sees
    ''' a numeric code or an empty field.
    ''' </summary>
    Private Sub txtCodigoFornecedor_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoFornecedor.EditValueChanged
        '
        ' valida numero
        '
        If IsNumeric(txtCodigoFornecedor.Text) = False Then
            txtCodigoFornecedor.Text = ""
        End If
        '
        ' carrega informações do fornecedor 
        '
        Call ConsultaFornecedor()

    End Sub

    ''' <summary>
    ''' Chooses the filter from the focused grid row's "Und.Compra": a fractional unit allows
    ''' decimal entry, any other unit allows digits only.
    ''' </summary>
    Private Sub txtQtdProduto_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            '
            ' permitir somente valores somente numeros 
            '
            Dim MyTxb As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
            '
            ' verificar unidade para validar o texto informado 
            '
            If ProdutoEFracionado(grdViewProdutos.GetRowCellValue(grdViewProdutos.FocusedRowHandle, "Und.Compra")) Then
                ' The current text is passed along so the monetary validation can take what is
                ' already typed into account.
                e.KeyChar = ValidaValorMonetarioDigitacao(e, MyTxb.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the monetary character filter to whichever text editor raised the event.
    ''' </summary>
    Private Sub txtValorUnitario_KeyPress(sender As Object, e As KeyPressEventArgs)
        '
        ' permitir somente valores monetarioa
        '
        Try
            '
            ' permitir somente valores somente numeros 
            '
            Dim MyTxb As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
            '
            e.KeyChar = ValidaValorMonetarioDigitacao(e, MyTxb.Text)

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error dialog when a row fails validation.
    ''' </summary>
    Private Sub grdViewProdutos_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs)
        '
        ' set dataError as erro
        '
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Gives the active cell editor a light yellow background while it is open.
    ''' </summary>
    Private Sub grdViewProdutos_ShownEditor(sender As Object, e As EventArgs)
        '
        ' colorir caixa de texto
        '
        Try
            ' If ActiveEditor is Nothing, this throws and is logged with no exception object.
            grdViewProdutos.ActiveEditor.Properties.Appearance.BackColor = Color.FromArgb(255, 255, 192)

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub

#End Region

#Region "Botões"

#End Region

#Region "Txt"

    ''' <summary>
    ''' F2 opens the product lookup. Enter sends TAB, so leaving the field triggers
    ''' txtCodigoProduto_LostFocus and its product query.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown_1(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        ' Pressionancho F2
        If e.KeyCode = Keys.F2 Then AbreConsultaProduto()
        ' Pressionancho ENTER
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    ''' <summary>
    ''' Product codes accept digits only.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        ' somente numeros 
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' F2 opens the account plan lookup in product mode (True); the supplier field uses False.
    ''' Enter saves the item only when group, subgroup, plan 1 and plan 2 are all filled; plan 3 and
    ''' plan 4 are not required. Otherwise Enter just moves on.
    ''' </summary>
    Private Sub txtPlano1_KeyDown_1(sender As Object, e As KeyEventArgs) Handles txtPlano1.KeyDown
        ' Pressionancho F2
        If e.KeyCode = Keys.F2 Then AbrePlanoContaProduto(True)
        ' Pressionancho ENTER
        If e.KeyCode = Keys.Enter Then
            '
            ' verificar se tem informação de grupo e plano
            '
            If txtGrupo.Text = "" Or txtSubGrupo.Text = "" Or txtPlano1.Text = "" Or txtPlano2.Text = "" Then
                '
                ' avança para o próximo campo 
                '
                SendKeys.Send("{TAB}")

            Else

                ' GravaItem is called with False from this keyboard path.
                GravaItem(False)
            End If

        End If
    End Sub

    ''' <summary>
    ''' F2 opens the group and subgroup lookup; Enter moves to the next field in tab order.
    ''' </summary>
    Private Sub txtGrupo_KeyDown_1(sender As Object, e As KeyEventArgs) Handles txtGrupo.KeyDown
        ' Pressionancho F2
        If e.KeyCode = Keys.F2 Then AbreFormGrupoSubGrupo()
        ' Pressionancho ENTER
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Nine value fields share one monetary filter. An exception here keeps the typed key
    ''' unchanged.
    ''' </summary>
    Private Sub txtValorUnitario_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtValorUnitario.KeyPress, txtAcrescimo.KeyPress, txtDescontoProduto.KeyPress, txtValorAcrescimo.KeyPress, txtValorDesconto.KeyPress, txtValorSeguro.KeyPress, txtValorFrete.KeyPress, txtValorSt.KeyPress, txtValorIPI.KeyPress
        Try
            '
            ' permitir somente valores somente numeros 
            '
            Dim MyTxb As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
            '
            e.KeyChar = ValidaValorMonetarioDigitacao(e, MyTxb.Text)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Quantity accepts decimals only when the purchase unit in cmbUndCompra is fractional;
    ''' otherwise digits only, so the unit should be chosen before typing.
    ''' </summary>
    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        Try
            '
            ' verificar unidade para validar o texto informado 
            '
            If ProdutoEFracionado(cmbUndCompra.Text) Then
                ' txtQtd.Text is passed so the validator sees what was already typed.
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtd.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' The conversion factor follows the same purchase-unit rule as quantity.
    ''' </summary>
    Private Sub txtFator_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFator.KeyPress
        Try
            '
            ' verificar unidade para validar o texto informado 
            '
            If ProdutoEFracionado(cmbUndCompra.Text) Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFator.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enter skips straight to the product code instead of following tab order.
    ''' </summary>
    Private Sub txtCodigoFornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoFornecedor.KeyDown
        ' Pressionancho F2
        If e.KeyCode = Keys.F2 Then AbreFormFornecedor()
        ' Pressionancho ENTER
        If e.KeyCode = Keys.Enter Then txtCodigoProduto.Select()
    End Sub

    ''' <summary>
    ''' F2 opens the account plan lookup in supplier mode (False).
    ''' </summary>
    Private Sub txtPlanoConta1Fornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlanoConta1Fornecedor.KeyDown
        ' carregar informação plano de conta
        If e.KeyCode = Keys.F2 Then AbrePlanoContaProduto(False)
    End Sub

    ''' <summary>
    ''' Enter in the header fields moves on. When the supplier field is disabled, focus jumps to the
    ''' product code because tab order would land on a control that cannot be edited.
    ''' </summary>
    Private Sub txtNumeroNotaFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroNotaFiscal.KeyDown, txtSerieNf.KeyDown, txtModeloNf.KeyDown, dtpEmissao.KeyDown, chkBonificada.KeyDown
        ' avança para o próximo campo 
        If e.KeyCode = Keys.Enter Then

            If txtCodigoFornecedor.Enabled = False Then
                txtCodigoProduto.Focus()
            Else
                SendKeys.Send("{TAB}")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs the product query each time the code field loses focus, including when Enter sends TAB.
    ''' </summary>
    Private Sub txtCodigoProduto_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProduto.LostFocus
        '
        ' carregar informação do prdouto 
        '
        ConsultaProduto()
    End Sub

    ''' <summary>
    ''' Enter moves to the next field in tab order.
    ''' </summary>
    Private Sub txtDescricaoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoProduto.KeyDown
        '
        ' avança para o próximo campo 
        '
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Enter moves to the next field in tab order; character filtering is done by the shared
    ''' KeyPress handler.
    ''' </summary>
    Private Sub txtValorUnitario_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorUnitario.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

#End Region

End Class
