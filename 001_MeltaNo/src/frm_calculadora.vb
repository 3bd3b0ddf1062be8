''' <summary>
''' Works as an on-screen calculator whose result can be sent into another form's value field or
''' printed. Digits and operators arrive from the shared button handler, the numeric keypad, or
''' Enter in txtvalor, and all of them end in GravaDados, which folds the typed value into the
''' running total and rebuilds the grid. Dados keeps the full tape (typed value, operator, total)
''' and is the only source the grid is rebuilt from. Novo resets the shared fields and must run
''' before a new calculation. Load also clears this register and operator's saved rows in
''' gw_calculadora.
''' </summary>
Public Class frm_calculadora
    '
    Dim OperadorCalculo As String = "+"
    ''' <summary>
    ''' Value used again when GravaDados runs with an empty or non-numeric txtvalor. With a total of
    ''' 10 after "+10", pressing Enter on an empty field adds 10 again and gives 20.
    ''' </summary>
    Dim UltimoValor As Double = 0
    ''' <summary>
    ''' Calculation tape with columns Informado, Operador and Total. Load defines the schema, and
    ''' Novo removes only the rows.
    ''' </summary>
    Dim Dados As New DataTable
    Dim TotalCalculo As Double = 0
    ''' <summary>
    ''' Last arithmetic operator applied. The "%" pass in GravaDados reuses it to combine the
    ''' percentage result with the total.
    ''' </summary>
    Dim UltimoOperador As String = ""
    '
    Private Sub VoltaTela()
        ' Re-enables the form before closing, because printing disables it while it runs.
        Me.Enabled = True
        Me.Close()
    End Sub
    '
    Private Function EscapaSql(ByVal Valor As String) As String
        If Valor Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Valor)
    End Function
    '
    Private Sub CarregaValor()
        Try
            ' FormCalculadora picks which form and field receive the total. Any other value writes
            ' nothing, but the calculator still closes.
            Select Case FormCalculadora
                Case "TEF AVULSO"
                    frm_tef_avulso.txtvalor.Text = TotalCalculo
                Case "RECEBIMENTO"
                    frm_vendas_recebimento.txtvalor.Text = TotalCalculo
                Case "FECHAMENTO DE CAIXA"
                    frm_fechamento_caixa.txtvalor.Text = TotalCalculo
                Case "FECHAMENTO DE CAIXA TROCO"
                    frm_fechamento_caixa.txttroco.Text = TotalCalculo
            End Select
            '
            VoltaTela()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    '
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        CarregaValor()
    End Sub
    '
    Private Sub CriaColuna()
        Try
            '
            CriaColunaGridGeral(grdViewCalculadora, grdControlCalculadora, True, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, False, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewCalculadora, grdControlCalculadora, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, False, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            '
            grdViewCalculadora.OptionsView.ShowGroupPanel = False
            grdViewCalculadora.OptionsView.ShowFooter = False

            Dim fontGrid As New Font(grdViewCalculadora.Appearance.Row.Font.Name, 12)
            grdViewCalculadora.Appearance.HeaderPanel.Font = fontGrid
            grdViewCalculadora.Appearance.Row.Font = fontGrid

            grdViewCalculadora.BestFitColumns()
        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    '
    Private Sub ExcluiHistorico()
        Try
            ' Removes only this register's rows for the operator who opened it. The printing path
            ' deletes by register alone.
            mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & EscapaSql(NumeroCaixa) & "' and codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "'", 1, 30, True)
        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    '
    Private Sub frm_calculadora_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While printing, the form is disabled. This check keeps function keys from starting a
        ' second print or closing mid-print.
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F9 Then
            CarregaValor()
        End If
        If e.KeyCode = Keys.F3 Then
            Novo()
        End If
        If e.KeyCode = Keys.F5 Then
            ImprimirDdos()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        ' Keypad operator keys set the operator first and then apply it at once to the current
        ' input. With a total of 10, typing 3 and pressing Subtract gives 7.
        If e.KeyCode = Keys.Divide Then
            OperadorCalculo = "/"
            GravaDados()
        End If
        If e.KeyCode = Keys.Subtract Then
            OperadorCalculo = "-"
            GravaDados()
        End If
        If e.KeyCode = Keys.Add Then
            OperadorCalculo = "+"
            GravaDados()
        End If
        If e.KeyCode = Keys.Multiply Then
            OperadorCalculo = "*"
            GravaDados()
        End If
    End Sub
    '
    Private Sub frm_calculadora_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The fields are reset here, then again in Novo. The database history is cleared before
        ' the grid columns and tape schema are rebuilt.
        Me.Enabled = True
        '
        'variavel
        OperadorCalculo = "+"
        UltimoValor = 0
        TotalCalculo = 0
        UltimoOperador = ""
        '
        ExcluiHistorico()
        CriaColuna()
        '
        Dados.Columns.Clear()
        Dados.Rows.Clear()
        '
        Dados.Columns.Add("Informado", GetType(Double))
        Dados.Columns.Add("Operador", GetType(String))
        Dados.Columns.Add("Total", GetType(Double))
        '
        If ModuloCartaoLancamento = "1" Or ModuloCartaoLancamento = "SIM" Then
            RibbonPageGroup2.Enabled = False
        End If
        '
        Novo()
        '
        Me.txtvalor.Select()
    End Sub
    '
    Private Sub txtvalor_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtvalor.EditValueChanged
        ' Any edit that leaves the text non-numeric empties the field. GravaDados then falls back
        ' to UltimoValor.
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub
    '
    Private Sub GravaDados()
        Try
            Dim ValorInforma As Double = 0
            Dim ValorTestado As Double = 0
            Dim ValorPorcentagem As Double = 0
            '
            If IsNumeric(txtvalor.Text) = False Then
                ValorInforma = UltimoValor
            Else
                ValorInforma = CDbl(txtvalor.Text)
            End If
            '
            Dim DTVendaFinal As New DataTable
            '
            DTVendaFinal.Columns.Add("Operador", GetType(String))
            DTVendaFinal.Columns.Add("Valor", GetType(Double))
            '
            Select Case OperadorCalculo
                Case "+"
                    UltimoOperador = OperadorCalculo
                    ValorTestado = ValorInforma + TotalCalculo
                Case "-"
                    UltimoOperador = OperadorCalculo
                    ValorTestado = TotalCalculo - ValorInforma
                Case "/"
                    UltimoOperador = OperadorCalculo
                    ' Division runs only when both operands are positive. Otherwise the total
                    ' becomes 0, so -6 / 2 and 6 / 0 both yield 0.
                    If TotalCalculo > 0 And ValorInforma > 0 Then
                        ValorTestado = TotalCalculo / ValorInforma
                    Else
                        ValorTestado = 0
                    End If
                Case "*"
                    UltimoOperador = OperadorCalculo
                    ValorTestado = TotalCalculo * ValorInforma
                Case "%"
                    ' The "%" case does not update UltimoOperador. That lets the second pass below
                    ' apply the percentage with the operator that came before it. ValorPorcentagem
                    ' saves the total from before the percentage.
                    ValorTestado = CalculaPorcentagemValorReal(TotalCalculo, ValorInforma, False)
                    ValorPorcentagem = TotalCalculo
                Case Else
                    ValorTestado = 0
            End Select
            '
            UltimoValor = ValorInforma
            TotalCalculo = ValorTestado
            '
            Dados.Rows.Add(ValorInforma, OperadorCalculo, TotalCalculo)
            ' The grid is detached and the display table is rebuilt from every tape row, giving
            ' each row the label operator(value) and its running total.
            grdControlCalculadora.DataSource = Nothing
            If Dados.Rows.Count > 0 Then
                For i = 0 To Dados.Rows.Count - 1
                    DTVendaFinal.Rows.Add(Dados.Rows(i)("Operador") & "(" & FormataMoedaBrasil2CasasDecimais(Dados.Rows(i)("Informado")) & ")", Dados.Rows(i)("total"))
                Next
            End If
            '
            If OperadorCalculo = "%" Then
                TotalCalculo = ValorPorcentagem
                ValorInforma = ValorTestado
                Select Case UltimoOperador
                    Case "+"
                        ValorTestado = ValorInforma + TotalCalculo
                    Case "-"
                        ValorTestado = TotalCalculo - ValorInforma
                    Case "/"
                        If TotalCalculo > 0 And ValorInforma > 0 Then
                            ValorTestado = TotalCalculo / ValorInforma
                        Else
                            ValorTestado = 0
                        End If
                    Case "*"
                        ValorTestado = TotalCalculo * ValorInforma
                    Case Else
                        ValorTestado = 0
                End Select
                Dados.Rows.Add(ValorInforma, UltimoOperador, ValorTestado)
                DTVendaFinal.Rows.Add(UltimoOperador & "(" & FormataMoedaBrasil2CasasDecimais(ValorInforma) & ")", ValorTestado)
                TotalCalculo = ValorTestado
            End If
            '
            grdControlCalculadora.DataSource = DTVendaFinal
            ' Focus moves to the last row so the newest step stays in view.
            If grdViewCalculadora.RowCount > 0 Then
                grdViewCalculadora.FocusedRowHandle = grdViewCalculadora.RowCount - 1
            End If
            txtvalor.Text = ""
            txtvalor.Select()
        Catch ex As Exception
            prgbarra.Visible = False
            Me.Enabled = True
            ' On any calculation error, the form is made usable again, the message is shown, and
            ' Novo wipes the tape, dropping the partial result.
            MsgBox("Ocorreu um erro no calculo!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Gw")
            Novo()
        End Try
    End Sub
    '
    Private Sub txtvalor_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaDados()
        End If
    End Sub
    '
    Private Sub txtvalor_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        ' Every keystroke passes through ValidaValorMonetarioDigitacao, and the character it
        ' returns replaces the typed one.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub
    '
    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub
    '
    Private Sub btn1_Click(sender As System.Object, e As System.EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn18.Click, btn17.Click, btn16.Click, btn15.Click, btn14.Click, btn13.Click, btn12.Click, btn11.Click, btn10.Click, btn1.Click
        Try
            Dim Botao As New DevExpress.XtraEditors.SimpleButton
            Botao = CType(sender, DevExpress.XtraEditors.SimpleButton)
            VendasBalcao(Botao.Tag.ToString)
        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    '
    Private Sub VendasBalcao(ByVal ValorTecla As String)
        Try
            Select Case ValorTecla
                Case "+"
                    OperadorCalculo = "+"
                    GravaDados()
                Case "-"
                    OperadorCalculo = "-"
                    GravaDados()
                Case "/"
                    OperadorCalculo = "/"
                    GravaDados()
                Case "*"
                    OperadorCalculo = "*"
                    GravaDados()
                Case "%"
                    OperadorCalculo = "%"
                    GravaDados()
                ' VOLTA deletes the last character. The empty check keeps Mid from getting a
                ' negative length.
                Case "VOLTA"
                    If txtvalor.Text <> "" Then
                        txtvalor.Text = Mid(txtvalor.Text, 1, Len(txtvalor.Text) - 1)
                    End If
                Case "ENTER"
                    GravaDados()
                ' Any other tag is added to the end of the input as text. The KeyPress validation
                ' does not run here, and EditValueChanged clears the field if the result is not
                ' numeric.
                Case Else
                    txtvalor.Text = txtvalor.Text & ValorTecla
            End Select
        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    '
    Private Sub Novo()
        Try
            OperadorCalculo = "+"
            UltimoValor = 0
            ' Dados.Clear drops only the rows, so the schema from Load remains for the next
            ' GravaDados.
            Dados.Clear()
            TotalCalculo = 0
            UltimoOperador = ""
            grdControlCalculadora.DataSource = Nothing
            Me.txtvalor.Select()
            '
        Catch ex As Exception
            Call MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    '
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Novo()
    End Sub
    '
    Private Sub ImprimirDdos()
        Try
            ' Printing is allowed only while the print ribbon group is enabled, which Load
            ' controls.
            If RibbonPageGroup2.Enabled = False Then
                Exit Sub
            End If
            '
            If grdViewCalculadora.RowCount > 0 Then
                ' The form is disabled and DoEvents is called so the progress bar draws before the
                ' slow device or database work.
                Me.Enabled = False
                prgbarra.Visible = True
                My.Application.DoEvents()
                '
                Dim LinhaSelecionadaString As String = ""
                Dim Operador As String = ""
                Dim Valor As String = ""
                Dim TamanhoEspaco As Integer = 0
                Dim TamanhoImpresso As String = ""
                '
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfLiberacao(True) = False Then
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    '
                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    '
                    If EcfRelatorioImprime("<e>CALCULADORA</e>") = False Then
                        EcfRelatorioFecha()
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                Else
                    ' Without an ECF, lines are staged in gw_calculadora for this register and
                    ' recorded as a production print at the end. Old rows are deleted first so
                    ' only this tape is staged.
                    mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & EscapaSql(NumeroCaixa) & "'", 1, 30, True)
                End If
                '
                For i = 0 To grdViewCalculadora.RowCount - 1
                    grdViewCalculadora.SelectRow(i)
                    '
                    Operador = grdViewCalculadora.GetRowCellValue(i, "Operador").ToString
                    Valor = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(grdViewCalculadora.GetRowCellValue(i, "Valor").ToString)
                    '
                    TamanhoEspaco = 20 - (Len(Operador) + Len(Valor))
                    '
                    If TamanhoEspaco > 0 Then
                        LinhaSelecionadaString = "<e>" & Operador & Space(TamanhoEspaco) & Valor & "</e>"
                    Else
                        LinhaSelecionadaString = "<e>" & Operador + Valor & "</e>"
                    End If
                    '
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime(LinhaSelecionadaString) = False Then
                            EcfRelatorioFecha()
                            prgbarra.Visible = False
                            Me.Enabled = True
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If
                    Else
                        mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(LinhaSelecionadaString) & "')", 1, 30, True)
                    End If
                Next
                '
                If ModeloEmissorCupomFiscal = "ECF" Then
                    '
                    If EcfRelatorioImprime("EvraFen") = False Then
                        EcfRelatorioFecha()
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    '
                    If EcfRelatorioFecha() = False Then
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                Else
                    ' Registers the staged lines as a "CALCULADORA SISTEMA" print for this
                    ' register and store.
                    mdlfuncoesgerais.GravaImpressaoProducao(NumeroCaixa, Idloja, "CALCULADORA SISTEMA", mdlfuncoesgerais.ModuloVendaGeral, "0", "")
                End If
                '
                prgbarra.Visible = False
                Me.Enabled = True
            End If
            '
        Catch ex As Exception
            ' Any exception re-enables the form, reports the error, and resets the calculator with
            ' Novo, so the tape is lost.
            prgbarra.Visible = False
            Me.Enabled = True
            MsgBox("Ocorreu um erro na impressão segue o retorno:" & Err.Description, MsgBoxStyle.Critical, "Gw")
            Novo()
        End Try
        '
    End Sub
    '
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ImprimirDdos()
    End Sub
    '
End Class
