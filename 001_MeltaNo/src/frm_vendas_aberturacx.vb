''' <summary>
''' Opens a cash register shift. On load, the form shows the operator and register details, prefills
''' the float with any pending change amount recorded for this register and store, and picks the
''' shift period from the clock. Confirming by F5, Enter, the keypad's ENTER tag or the ribbon
''' button runs GravaAberturaCaixa. That method may use the fiscal printer (ECF), records any extra
''' float, marks earlier change rows as used, inserts the opening row and reads back its id, base
''' date and period, then shows the sales screen for the module. State passes through shared
''' variables such as Sql, RsTabela, NumeroCaixa and Idloja.
''' </summary>
Public Class frm_vendas_aberturacx
    ''' <summary>
    ''' End terminates the whole application rather than closing this form, so Escape and the exit
    ''' button leave the program.
    ''' </summary>
    Private Sub VoltaTela()
        End
    End Sub
    ''' <summary>
    ''' Escapes the value's text so it can sit inside the single-quoted literals of every SQL string
    ''' built in this form.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
    Private Sub CarregaTrocoAnterior()
        Try
            ' Only pending rows (pendente=0) with a positive amount are read. GravaAberturaCaixa
            ' later sets pendente=1 for this register and store, so a leftover change amount
            ' prefills the float only once.
            Sql = "select * from gw_troco where numero_caixa='" & TextoSql(NumeroCaixa) & "' and pendente=0 and idloja='" & TextoSql(Idloja) & "' and troco>0"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                ' When several rows match, only the first one returned is used.
                RsTabela.Read()
                Me.txtvalor.Text = FormataMoedaBrasil2CasasDecimais(RsTabela("troco"))
                ' Appends to the text built in Load, which must already be set.
                lbldados.Text = lbldados.Text & vbNewLine & "Troco informado por:" & vbNewLine & RsTabela("nome_operador")
            End If
            RsTabela.Close()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaPeriodos()
        Try
            ' TimeOfDay and these CDate values share the same base date, so only the times are
            ' compared. A time between whole minutes at some range ends, such as 11:59:30, matches
            ' no range and falls to Case Else.
            Select Case TimeOfDay
                Case CDate("6:00 ") To CDate("11:59")
                    cboperiodo.Text = "MANHA"

                Case CDate("12:00") To CDate("17:59:59")
                    cboperiodo.Text = "TARDE"

                Case Is >= CDate("18:00"), Is <= CDate("5:59")
                    cboperiodo.Text = "NOITE"
                Case Else
                    cboperiodo.Text = "MANHA"
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub frm_vendas_aberturacx_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Guards against a second opening starting while GravaAberturaCaixa has the form disabled.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then
            GravaAberturaCaixa()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F9 Then
            ZeraSenha()
        End If
    End Sub

    Private Sub frm_vendas_aberturacx_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        BarStaticItem1.Caption = NomeVersaoGw
        cboperiodo.Items.Add("MANHA")
        cboperiodo.Items.Add("TARDE")
        cboperiodo.Items.Add("NOITE")
        cboperiodo.Text = "MANHÃ"


        If ModuloVendaGeral = "BILHETERIA" Then
            RibbonPageGroup2.Visible = False
        End If
        lbldados.Text = "Operador: " & NomeUsuarioAbertura & vbNewLine & "Dta: " & Now & vbNewLine & "Nº Cx: " & NumeroCaixa
        ' CarregaTrocoAnterior must run after lbldados is set, since it appends to it.
        ' CarregaPeriodos then overwrites the period text set above.
        CarregaTrocoAnterior()
        CarregaPeriodos()
        EcfAberturaGaveta()
        txtvalor.Select()
    End Sub

    Private Sub SimpleButton8_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton3.Click, SimpleButton2.Click, SimpleButton17.Click, SimpleButton16.Click, SimpleButton15.Click, SimpleButton14.Click, SimpleButton13.Click, SimpleButton12.Click, SimpleButton11.Click, SimpleButton10.Click, SimpleButton1.Click
        Try
            Dim Botao As New DevExpress.XtraEditors.SimpleButton
            Botao = sender
            ' Each keypad button carries its key value in Tag. If sender is not a SimpleButton,
            ' the cast throws and the error is logged.
            TeclaDigitada(Botao.Tag.ToString)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub TeclaDigitada(ByVal ValorTecla As String)
        Try
            ' Keypad presses are handled only while FormPrincipalVendas is "ABERTURA SISTEMA";
            ' otherwise they are ignored.
            Select Case FormPrincipalVendas
                Case "ABERTURA SISTEMA" : TrataTeclaDigitada(ValorTecla)
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub GravaAberturaCaixa()
        Try
            If cboperiodo.Text = "" Then
                MsgBox("Necessário informar o período de abertura do caixa!", MsgBoxStyle.Critical, "Cydarel")
                cboperiodo.Focus()
                Exit Sub
            End If
            Dim ValorTrocoAdicionar As String
            ' Empty or non-numeric input becomes "0", so the later "> 0" tests skip every float
            ' step. For example, "" records a troco of zero.
            If IsNumeric(txtvalor.Text) = False Then
                ValorTrocoAdicionar = "0"
            Else
                ValorTrocoAdicionar = txtvalor.Text
            End If

            ' Without a numeric manager code, the opening operator is also recorded as the manager
            ' on the extra-float rows.
            If IsNumeric(CodigoGerente) = False Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If

            If MsgBox("Você confirma a abertura do caixa?", MsgBoxStyle.YesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                Dim LeituraCupomECF As String
                ' Disabling the form blocks further input, and DoEvents lets the progress bar
                ' paint before the printer and database calls run.
                Me.Enabled = False
                prgbarra.Visible = True
                My.Application.DoEvents()
                ' Contingency only applies to ECF printers, so it is cleared for any other model
                ' before the checks below.
                If ModeloEmissorCupomFiscal <> "ECF" Then ModoContingenciaEcf = False
                If ModoContingenciaEcf = False Then
                    EcfAberturaGaveta()
                    If ConfiguracaoSistema.DadosEmissor.ModoGerencial = False Then
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            EcfLiberacao(True)
                            LeituraCupomECF = EcfEstado()
                            ' EcfEstado returns text. Anything other than "True" is shown to the
                            ' user, who either aborts or continues in contingency. Contingency
                            ' skips the printed float and the X reading below.
                            If LeituraCupomECF <> "True" Then
                                Me.Enabled = True
                                prgbarra.Visible = False
                                If MsgBox("Ocorreu um erro no ecf, segue o retorno:" & vbNewLine & LeituraCupomECF & vbNewLine & "Você deseja operador em modo de contingência?", MsgBoxStyle.YesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                                    Exit Sub
                                Else
                                    ModoContingenciaEcf = True
                                End If
                            End If
                        End If
                    End If
                    ' The string is compared numerically: "50" passes, while "0" does not.
                    If ValorTrocoAdicionar > 0 AndAlso ModoContingenciaEcf = False Then
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            EcfAdicionaTroco(ValorTrocoAdicionar, "ABERTURA DE CAIXA")
                        Else
                            ' For non-ECF printers, the float receipt is built as rows in
                            ' gw_calculadora for this register. Earlier rows are deleted first so
                            ' only this receipt remains. One row is inserted per printed line,
                            ' with the tags kept as written, and the whole is then handed to
                            ' GravaImpressaoProducao as "TROCO EXTRA".
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & TextoSql(NumeroCaixa) & "'", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','<ce>TROCO EXTRA</ce>')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','Operador: " & TextoSql(NomeUsuarioAbertura) & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','Gerente: " & TextoSql(NomeGerente) & "')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','Operacao: INCLUSAO')", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & TextoSql(NumeroCaixa) & "','<ce><da>Valor " & TextoSql(FormataMoedaBrasil2CasasDecimais(ValorTrocoAdicionar)) & "</da></ce>')", 1, 30, True)
                            GravaImpressaoProducao(NumeroCaixa, Idloja, "TROCO EXTRA", ModuloVendaGeral, "0", "")
                        End If
                    End If
                    ' The X reading is printed only on an ECF outside contingency, and only when
                    ' NaoImprimirRepique is off.
                    If ModeloEmissorCupomFiscal = "ECF" AndAlso ModoContingenciaEcf = False Then
                        If ConfiguracaoSistema.Geral.NaoImprimirRepique = False Then
                            EcfEmitirLeituraX()
                        End If
                    End If
                End If
                ' A non-numeric sequence aborts before any opening rows are written, and the form
                ' is re-enabled.
                NumeroSequencialCaixaFechamento = GeraNumeroSequenciaFechamento()
                If IsNumeric(NumeroSequencialCaixaFechamento) = False Then
                    Me.Enabled = True
                    prgbarra.Visible = False
                    MsgBox("Ocorreu um erro na abertura da sequencia de abertura deste caixa,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                End If
                ' Marks every change row for this register and store as used, so
                ' CarregaTrocoAnterior will not offer them again.
                Sql = "update gw_troco set pendente=1 where numero_caixa='" & TextoSql(NumeroCaixa) & "' and idloja='" & TextoSql(Idloja) & "'"
                RealizaConecaoMysql(Sql)
                ' The float saved here is the entered amount even in contingency mode, and the
                ' period is whatever text the combo holds.
                Sql = "insert into gw_abertura_caixa (numero_caixa,idloja,codigo_operador,nome_operador,datahoraabertura,data_base,troco,periodo,sequencia_cx) values ('" & TextoSql(NumeroCaixa) & "','" & TextoSql(Idloja) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & TextoSql(FormataMoedaMysql(ValorTrocoAdicionar)) & "','" & TextoSql(cboperiodo.Text) & "','" & TextoSql(NumeroSequencialCaixaFechamento) & "')"
                RealizaConecaoMysql(Sql)
                ' The insert does not return its id, so the newest open row for this register and
                ' store is read back. If an older open row exists, the newest still wins.
                Sql = "select id,data_base,periodo from gw_abertura_caixa where fechado=0 and numero_caixa='" & TextoSql(NumeroCaixa) & "' and idloja='" & TextoSql(Idloja) & "' order by id desc limit 0,1"
                RealizaConecaoMysql(Sql)
                If RsTabela.HasRows Then
                    RsTabela.Read()
                    ' The opening id, base date and period go into shared variables. The
                    ' extra-float row below links to this id.
                    NumeroFechamentoCaixa = RsTabela("id")
                    DataBaseMovimentoCaixa = FormataDataMysql(RsTabela("data_base"))
                    PeriodoCaixa = RsTabela("periodo")
                Else
                    RsTabela.Close()
                    Me.Enabled = True
                    prgbarra.Visible = False
                    ' After the message, End terminates the application.
                    MsgBox("Erro ao iniciar a abertura deste caixa,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    End
                    Exit Sub
                End If
                RsTabela.Close()
                ' The extra float is logged in gw_troco_extra whether or not the printer step ran.
                ' It is tied to the opening id just read, and an empty module is replaced by
                ' ModuloAssistencia for the setor column.
                If ValorTrocoAdicionar > 0 Then
                    If ModuloVendaGeral = "" Then ModuloVendaGeral = ModuloAssistencia
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_troco_extra (idloja,cod_gerente,nome_gerente,datahora,data_base,codigo_operador,nome_operador,numero_caixa,valor,numero_abertura,setor) values ('" & TextoSql(Idloja) & "','" & TextoSql(CodigoGerente) & "','" & TextoSql(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(DataBaseMovimentoCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(FormataMoedaMysql(ValorTrocoAdicionar)) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(ModuloVendaGeral) & "')", 1, 30, True)
                End If
                Me.Enabled = True
                prgbarra.Visible = False
                AbrirCaixaSelecionado()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes this form first, then shows the screen for the module. DELIVERY and BILHETERIA get
    ''' their own screens; any other value, including empty, gets the counter screen.
    ''' </summary>
    Private Sub AbrirCaixaSelecionado()
        Try
            Me.Close()
            Select Case ModuloVendaGeral
                Case Is = "DELIVERY" : frm_vendas_delivery.Show()
                Case Is = "BILHETERIA" : frm_bilheteiro_venda.Show()
                Case Else
                    frm_vendas_balcao.Show()
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub TrataTeclaDigitada(ByVal ValorTecla As String)
        Try
            Select Case ValorTecla
                ' VOLTAR drops the last character, so "12,5" becomes "12,". An empty box is left
                ' unchanged.
                Case Is = "VOLTAR" : If txtvalor.Text <> "" Then txtvalor.Text = Mid(txtvalor.Text, 1, (Len(txtvalor.Text) - 1))
                Case Is = "ENTER" : GravaAberturaCaixa()
                Case Is = "NOVO" : txtvalor.Text = ""
                ' SAIR does nothing on this screen.
                Case Is = "SAIR" : Exit Sub
                Case Else
                    ' Other tags, such as digits, are appended. TextChanged then clears the box if
                    ' the result is not numeric.
                    txtvalor.Text = txtvalor.Text & ValorTecla
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaAberturaCaixa()
        End If
    End Sub

    Private Sub txtvalor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        ' The typed character is replaced by whatever ValidaValorMonetarioDigitacao returns, given
        ' the current text.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub txtvalor_TextChanged(sender As Object, e As System.EventArgs) Handles txtvalor.TextChanged
        ' Any non-numeric result, typed, pasted or from the keypad, empties the box entirely
        ' instead of undoing the last change. For example, "abc" becomes "".
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub
    Private Sub ZeraSenha()
        Try
            ' The confirmation defaults to No, so pressing Enter on the prompt cancels.
            If MsgBox("Você confirma o zeramento da senha?", MsgBoxStyle.YesNo + vbDefaultButton2, "Cydarel") = vbNo Then Exit Sub
            prgbarra.Visible = True
            My.Application.DoEvents()
            ZerarNumeroSenhaBalcao()
            prgbarra.Visible = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ZeraSenha()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaAberturaCaixa()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    Private Sub cboperiodo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboperiodo.KeyDown
        ' Enter in the period combo only moves focus to the value box, while Enter in the value
        ' box confirms the opening.
        If e.KeyCode = Keys.Enter Then
            txtvalor.Select()
        End If
    End Sub

    Private Sub cboperiodo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboperiodo.SelectedIndexChanged

    End Sub
End Class
