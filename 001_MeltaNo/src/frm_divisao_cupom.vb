' Splits the current table's bill among several payers, each with an optional CPF/CNPJ and an
' amount, and then issues one fiscal coupon per payer. Entries are kept in the gw_divisao_cupom
' table keyed by the register number. Every insert and delete goes to the database, and
' CarregaListagemLancamento then rebuilds the grid and totals from it. On load the register's old
' entries are deleted, and entries are added or removed until their sum equals the bill total.
' Only then does EmitirCupomFiscal proceed, by either the ECF or the SAT SP path, and
' DivisaoConcluida ends True only when every entry was processed.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class frm_divisao_cupom
    ''' <summary>
    ''' Billing object created fresh for each SAT SP emission, reused for every entry of that split,
    ''' and set back to Nothing afterwards, also on error.
    ''' </summary>
    Dim vendas As cls_vendas
    ''' <summary>
    ''' Defines the three grid columns whose field names match the DataTable built in
    ''' CarregaListagemLancamento, so it must run before any data is bound; failures are logged, not
    ''' shown.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            'id
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, True, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            'Cpf/Cnpj
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Cpf/Cnpj", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            'Valor
            CriaColunaGridGeral(grdViewLancamento, grdControlLancamento, False, "Valor", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            grdViewLancamento.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables the form before closing, because EmitirCupomFiscal disables it while issuing
    ''' coupons and calls this on its way out.
    ''' </summary>
    Public Sub Voltar()
        Me.Enabled = True
        Me.Close()
    End Sub
    Public Sub NovoForm()
        Try
            Me.Enabled = True
            txtcpf.Text = ""
            txtValor.Text = ""
            grdControlLancamento.DataSource = Nothing
            ' lblTotalConta is the total that later checks read back and parse, so it must be
            ' filled before CarregaListagemLancamento runs.
            lblTotalConta.Text = FormataMoedaBrasil2CasasDecimais(ConfiguracaoSistema.Vendas.ValorTotalConta)
            lblLancado.Text = "0,00"
            lblPendente.Text = "0,00"
            lblEmpresa.Caption = NomeFantasia
            txtcpf.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub
    Public Sub GravaLancamento()
        Try
            Dim vValorPendente As Decimal
            Dim vValorLancado As Decimal
            Dim vValorDigitado As Decimal
            ' CPF/CNPJ is optional: an empty field skips validation and the share is stored with
            ' an empty document.
            If txtcpf.Text <> "" Then
                If Not ValidacaoCPFCNPJ(txtcpf.Text) Then
                    MsgBox("Cpf/Cnpj inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtcpf.Focus()
                    Exit Sub
                End If
            End If
            If Not IsNumeric(txtValor.Text) Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If
            If CDec(txtValor.Text) <= 0 Then
                MsgBox("Necessário informar o valor,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If
            ' Despite the name, this holds the bill total read back from the label, and a label
            ' that does not parse counts as zero, which rejects every amount. Example: with a
            ' total of 100,00 and 60,00 already entered, typing 50 gives 110 > 100 and is refused,
            ' while 40 is accepted and fills the bill exactly.
            vValorPendente = IIf(IsNumeric(lblTotalConta.Text) = True, lblTotalConta.Text, 0)
            vValorLancado = IIf(IsNumeric(lblLancado.Text) = True, lblLancado.Text, 0)
            vValorDigitado = txtValor.Text
            If vValorDigitado + vValorLancado > vValorPendente Then
                MsgBox("Valor superior ao valor pendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If
            ' numero_pedido is stored as 0. The list is then reloaded from the database, so the
            ' grid and totals show what was saved.
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_divisao_cupom (numero_caixa,cpf,valor,mesa,numero_pedido) values ('" & NumeroCaixa & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtcpf.Text) & "','" & FormataMoedaMysql(txtValor.Text) & "','" & ConfiguracaoSistema.Vendas.Mesa & "','" & "0" & "')", 1, 30, True)
            CarregaListagemLancamento()
            txtcpf.Text = ""
            txtValor.Text = ""
            txtcpf.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from every stored entry of this register in id order and recomputes the
    ''' entered total from the sum of their values.
    ''' </summary>
    Public Sub CarregaListagemLancamento()
        Try
            Dim vtable As DataTable
            Dim vValorLancado As Decimal = 0
            Dim vValorPendente As Decimal = lblTotalConta.Text
            Dim vValorPendenteCalculado As Decimal = 0
            Dim dtfront As DataTable
            dtfront = New DataTable
            vtable = New DataTable
            vtable.Columns.Add("id", GetType(Double))
            vtable.Columns.Add("Cpf/Cnpj", GetType(String))
            vtable.Columns.Add("Valor", GetType(Double))
            dtfront = RealizaConecaoMysqlDinamicaDataTable("select * from gw_divisao_cupom where numero_caixa='" & NumeroCaixa & "' order by id asc", 1, 30, True)
            For i As Integer = 0 To dtfront.Rows.Count - 1
                vtable.Rows.Add(dtfront.Rows(i)("id"), dtfront.Rows(i)("cpf"), dtfront.Rows(i)("valor"))
                vValorLancado = vValorLancado + dtfront.Rows(i)("valor")
            Next
            grdControlLancamento.DataSource = vtable
            grdViewLancamento.BestFitColumns()
            lblLancado.Text = FormataMoedaBrasil2CasasDecimais(vValorLancado)
            ' Pending is entered minus total, so it is negative while part of the bill is
            ' unassigned and zero once the bill is fully split. Example: a total of 100,00 with
            ' 60,00 entered shows -40,00, and EmitirCupomFiscal requires exactly zero.
            lblPendente.Text = FormataMoedaBrasil2CasasDecimais(vValorLancado - vValorPendente)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Removes every entry saved under this register, so a new split does not start with a previous
    ''' one's entries.
    ''' </summary>
    Public Sub LimpaRegistroLocal()
        Try
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_divisao_cupom where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub ExcluirItem()
        Try
            If grdViewLancamento.RowCount > 0 Then
                Dim greg As DataRow = grdViewLancamento.GetFocusedDataRow
                If Not IsNothing(greg) Then
                    ' Deletes the focused row by its database id. The reload that follows also
                    ' recalculates the entered and pending totals.
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_divisao_cupom where id='" & greg.Item("id").ToString & "'", 1, 30, True)
                    CarregaListagemLancamento()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Issues one coupon per stored entry, but only if there is at least one entry, pending is
    ''' exactly zero and the user confirms; the default button is No.
    ''' </summary>
    Public Sub EmitirCupomFiscal()
        Try
            ' Reset first, so a cancelled or failed run never leaves an earlier success flag set.
            ConfiguracaoSistema.Vendas.DivisaoConcluida = False
            If grdViewLancamento.RowCount <= 0 Then
                MsgBox("Necessário realizar o lançamento,operação cancelada", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            If Not IsNumeric(lblPendente.Text) Then
                MsgBox("Valor pendente invalido!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            If CDec(lblPendente.Text) <> 0 Then
                MsgBox("Valor pendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If
            If MsgBox("Você confirma a divisão desta venda?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                ' While the form is disabled, its KeyDown handler ignores keys, so F9 cannot start
                ' a second emission while DoEvents keeps the screen updating.
                Me.Enabled = False
                Try
                    Dim dt As DataTable
                    Dim vValorAux As Decimal
                    Dim vValorTotalConta As Decimal = lblTotalConta.Text
                    dt = New DataTable
                    vValorAux = 0
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_divisao_cupom where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                        If dt.Rows.Count > 0 Then
                            prgBarra.Properties.Maximum = dt.Rows.Count
                            prgBarra.Visible = True
                            Application.DoEvents()
                            For i As Integer = 0 To dt.Rows.Count - 1
                                prgBarra.EditValue = i + 1
                                Application.DoEvents()
                                ' Each coupon is reduced by the part of the bill that is not this
                                ' payer's. For example, a total of 100,00 and an entry of 40,00
                                ' pass -60. The SAT branch stores the same difference as
                                ' ValorDesconto.
                                vValorAux = vValorTotalConta - dt.Rows(i)("valor")
                                ' Shared consumer document, set for each entry and cleared again
                                ' on every exit path below.
                                ConsumidorCpfCnpj = dt.Rows(i)("cpf")
                                ' On the first failure the loop stops, the form stays open and
                                ' DivisaoConcluida stays False. Coupons for earlier entries have
                                ' already been issued.
                                If Not EcfEmiteCupomFiscal(VendasObterNumeroPedidoMesaCartao(ConfiguracaoSistema.Vendas.Mesa, False), ModuloVendaGeral, ConfiguracaoSistema.Vendas.ValorServico, "", "", "-" & vValorAux, True) Then
                                    EcfLiberacao(False)
                                    prgBarra.Visible = False
                                    Me.Enabled = True
                                    ConsumidorCpfCnpj = ""
                                    MsgBox("Erro ao emitir o cupom dividido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Exit Sub
                                End If
                            Next
                            ConfiguracaoSistema.Vendas.DivisaoConcluida = True
                        End If
                    ElseIf ModeloEmissorCupomFiscal = "SAT SP" Then
                        Try
                            vendas = New cls_vendas
                            vendas.NumeroPedido = VendasObterNumeroPedidoMesaCartao(ConfiguracaoSistema.Vendas.Mesa, False)
                            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_divisao_cupom where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                            If dt.Rows.Count > 0 Then
                                prgBarra.Properties.Maximum = dt.Rows.Count
                                prgBarra.Visible = True
                                Application.DoEvents()
                                For i As Integer = 0 To dt.Rows.Count - 1
                                    prgBarra.EditValue = i + 1
                                    Application.DoEvents()
                                    ' The discount base here is the receiving form's total label,
                                    ' not lblTotalConta.
                                    vendas.ValorDesconto = CDbl(frm_vendas_recebimento.lbltotal.Text) - CDbl(dt.Rows(i)("valor"))
                                    vendas.Cpf = dt.Rows(i)("cpf")
                                    vendas.DivisaoCupomSat()
                                Next
                                ConfiguracaoSistema.Vendas.DivisaoConcluida = True
                            Else
                                MsgBox("Não foi possível selecionar os dados da divisão,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            End If
                            vendas = Nothing
                        Catch ex As Exception
                            vendas = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                        End Try
                    End If
                Catch ex As Exception
                    ' Any other error during emission hides the progress bar, clears the consumer
                    ' document and closes the form.
                    prgBarra.Visible = False
                    ConsumidorCpfCnpj = ""
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    Voltar()
                    Exit Sub
                End Try
                prgBarra.Visible = False
                ConsumidorCpfCnpj = ""
                Me.Enabled = True
                Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub frm_divisao_cupom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: the columns exist before binding, NovoForm fills the total label that the
        ' reload parses, and old entries are deleted before the list is loaded.
        CriaEstruturaGrid()
        NovoForm()
        LimpaRegistroLocal()
        CarregaListagemLancamento()
    End Sub
    Private Sub frm_divisao_cupom_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F9 emits and Escape leaves, but keys are ignored while an emission has the form
        ' disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F9 Then
            EmitirCupomFiscal()
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Voltar()
            Exit Sub
        End If
    End Sub
    Private Sub txtcpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcpf.KeyPress
        ' Replaces each typed character with whatever SomenteNumeros returns for it.
        e.KeyChar = SomenteNumeros(e)

    End Sub
    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        ' Enter in the value field saves the share, the same as the save button.
        If e.KeyCode = Keys.Enter Then
            GravaLancamento()
        End If
    End Sub
    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' The monetary filter sees the text typed so far and returns the character to keep.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravaLancamento()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirItem()
    End Sub
    Private Sub grdControlLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLancamento.KeyDown
        ' Delete in the grid removes the focused entry.
        If e.KeyCode = Keys.Delete Then
            ExcluirItem()
        End If
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    Private Sub btnEmitir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmitir.ItemClick
        EmitirCupomFiscal()
    End Sub
End Class
