' Records and cancels extra change (troco) for the open cash register session. GravaTroco inserts
' a gw_troco_extra row and raises the troco total in gw_abertura_caixa. ExcluiTroco marks a row as
' excluido and lowers that total by the row's value. Each then either sends the amount to the ECF
' routines when ModeloEmissorCupomFiscal is "ECF", or rebuilds the gw_calculadora lines for the
' register and calls GravaImpressaoProducao. Both finish by calling CarregaTroco to refill the
' grid. The session is identified by shared values such as NumeroCaixa, Idloja and
' NumeroFechamentoCaixa, and the form stays disabled while a write runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Columns
Imports MySql.Data.MySqlClient
Public Class frm_controle_troco


    Private Sub frm_controle_troco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Keys are ignored while the form is disabled, which GravaTroco and ExcluiTroco do during
        ' their database work. Without this check, a key queued before their DoEvents call could
        ' start a second operation.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F5 Then
            GravaTroco()
        End If


        If e.KeyCode = Keys.F8 Then
            ExcluiTroco()
        End If


    End Sub

    ''' <summary>
    ''' Escapes text before it is concatenated into SQL, turning Nothing into an empty string first.
    ''' Here only the operator and manager names pass through it.
    ''' </summary>
    Private Function EscapaTextoSql(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Private Sub ExcluiTroco()
        Try

            ' Acts only on the focused grid row. With an empty grid or no focused row, nothing
            ' happens and no message is shown.
            If GridView1.RowCount > 0 Then

                Dim selectedRow As DataRow = GridView1.GetFocusedDataRow
                If IsNothing(selectedRow) = False Then
                    If MsgBox("Você confirma a Exclusão do Valor R$ " & FormataMoedaBrasil2CasasDecimais(selectedRow("Valor").ToString) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                        prgbarra.Visible = True
                        Me.Enabled = False
                        My.Application.DoEvents()

                        Dim NumeroRandow As Integer = GeraNumeroRandow()

                        Dim dtr As New DataTable
                        Dim trococaixa As Double = 0

                        ' When no numeric manager code is set, the user who opened the register is
                        ' recorded as the manager, both in the row update and on the printed
                        ' lines.
                        If IsNumeric(CodigoGerente) = False Then
                            CodigoGerente = CodigoUsuarioAbertura
                            NomeGerente = NomeUsuarioAbertura
                        End If

                        ' Reads the session's current troco total by id, store and register
                        ' number. Unlike the lookup in GravaTroco, this one does not filter on
                        ' fechado=0.
                        dtr = RealizaConecaoMysqlDinamicaDataTable("select troco from gw_abertura_caixa where id='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "'", NumeroRandow, 30, True)

                        If dtr.Rows.Count > 0 Then
                            trococaixa = dtr.Rows(0)("troco")
                            ' The grid value is read as a string and converted implicitly to
                            ' Double. Example: a total of 50 minus a row of 80 gives -30, which
                            ' the next check clamps to 0.
                            trococaixa = trococaixa - selectedRow("Valor").ToString
                            If trococaixa < 0 Then
                                trococaixa = 0
                            End If
                            ' The total is lowered first. The gw_troco_extra row is then marked
                            ' excluido instead of deleted, so it stays in the table but
                            ' CarregaTroco's excluido=0 filter hides it.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_abertura_caixa set troco='" & FormataMoedaMysql(trococaixa) & "' where id='" & NumeroFechamentoCaixa & "' and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "'", NumeroRandow, 30, True)

                            'EXCLUI O TROCO
                            RealizaConecaoMysqlDinamicaDataTable("update gw_troco_extra set excluido=1,codigo_operador='" & CodigoGerente & "',nome_operador='" & EscapaTextoSql(NomeGerente) & "' where id='" & selectedRow("id").ToString & "'", NumeroRandow, 30, True)
                            ' With an ECF printer the removed amount goes to EcfSangriaIncluir. A
                            ' False return only shows EcfMensagemErroRetorno; the database changes
                            ' already written are kept.
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                If EcfSangriaIncluir(selectedRow("Valor").ToString, "TROCO EXTRA") = False Then
                                    MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                End If
                            Else
                                ' Earlier gw_calculadora lines for this register are deleted
                                ' first, so only this operation's five lines remain, inserted in
                                ' the order listed with their tags kept as written. The operation
                                ' line reads EXCLUSAO here and INCLUSAO in GravaTroco.
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce>TROCO EXTRA</ce>')", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & EscapaTextoSql(NomeUsuarioAbertura) & "')", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & EscapaTextoSql(NomeGerente) & "')", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operacao: EXCLUSAO')", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce><da>Valor " & FormataMoedaBrasil2CasasDecimais(selectedRow("Valor").ToString) & "</da></ce>" & "')", 1, 30, True)

                                ' Called only after all five lines exist, with the same title text
                                ' used on the first line.
                                GravaImpressaoProducao(NumeroCaixa, Idloja, "TROCO EXTRA", ModuloVendaGeral, "0", "")
                            End If

                        Else
                            ' No session row matched, so nothing was changed. The form is
                            ' re-enabled before leaving.
                            MsgBox("Não foi possível selecionar o troco,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            prgbarra.Visible = False
                            Me.Enabled = True
                            Exit Sub
                        End If

                        ' The grid is reloaded so the excluded row disappears before the form is
                        ' re-enabled.
                        CarregaTroco()

                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    Else
                        Exit Sub
                    End If
                End If

            End If

        Catch ex As Exception
            ' Any failure in the queries or printer calls lands here and is passed to
            ' GravaErroGeral with the VB Err values and the exception.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_controle_troco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Enabled = True
        ' Set before the keypad form is created and shown, so the value is already in place when
        ' that form loads.
        FormTecladoVirtual = "TROCO EXTRA"
        Dim frm As New frm_mini_teclado_geral
        ' A Form must have TopLevel set to False before it can be placed in another control's
        ' Controls collection. The panel is cleared first so it hosts a single keypad.
        frm.TopLevel = False
        pntroco.Controls.Clear()
        pntroco.Controls.Add(frm)
        frm.Show()

        ' Columns are created before the first load, so CarregaTroco binds its table into a view
        ' that is already configured.
        CriaColunaGridTroco()
        CarregaTroco()

        txttroco.Text = ""

        txttroco.Select()
    End Sub

    Private Sub txttroco_EditValueChanged(sender As Object, e As EventArgs) Handles txttroco.EditValueChanged
        ' Text that fails IsNumeric is wiped rather than kept.
        If IsNumeric(txttroco.Text) = False Then
            txttroco.Text = ""
        End If

    End Sub
    Public Sub GravaTroco()
        Try

            ' Two checks apply: the text must be numeric and, after implicit conversion, greater
            ' than zero. For example, 0 or -5 fail the second check.
            If IsNumeric(txttroco.Text) = False Then
                MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                txttroco.Focus()
                Exit Sub
            End If

            If txttroco.Text <= 0 Then
                MsgBox("Valor inválido!", MsgBoxStyle.Critical, "Cydarel")
                txttroco.Focus()
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt cancels.
            If MsgBox("Você confirma o valor infomado?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                Me.Enabled = False
                prgbarra.Visible = True
                My.Application.DoEvents()


                If IsNumeric(CodigoGerente) = False Then
                    CodigoGerente = CodigoUsuarioAbertura
                    NomeGerente = NomeUsuarioAbertura
                End If


                Dim trococaixa As Double = 0


                Dim dt As New DataTable
                Dim NumeroRandow As Integer = GeraNumeroRandow()
                Dim valorRealizado As Double = 0
                ' The typed text is converted implicitly to Double for the sum. The stored,
                ' printed and ECF values still read txttroco.Text directly.
                valorRealizado = txttroco.Text
                ' Only an open session (fechado=0) with this register and id is accepted, so troco
                ' cannot be added to a closed register.
                dt = RealizaConecaoMysqlDinamicaDataTable("select troco from gw_abertura_caixa where numero_caixa='" & NumeroCaixa & "' and fechado=0 and id='" & NumeroFechamentoCaixa & "'", NumeroRandow, 30, True)
                If dt.Rows.Count > 0 Then
                    trococaixa = dt.Rows(0)("troco")
                    ' Example: a stored total of 100 plus an entry of 25.5 gives 125.5, which is
                    ' written back after the gw_troco_extra row is inserted.
                    trococaixa = trococaixa + valorRealizado
                    ' The row records the manager, the opening user as operator, the movement base
                    ' date and ModuloVendaGeral in setor, which CarregaTroco later shows as
                    ' Módulo.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_troco_extra (idloja,cod_gerente,nome_gerente,datahora,data_base,codigo_operador,nome_operador,numero_caixa,valor,numero_abertura,setor) values ('" & Idloja & "','" & CodigoGerente & "','" & EscapaTextoSql(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & NumeroCaixa & "','" & FormataMoedaMysql(txttroco.Text) & "','" & NumeroFechamentoCaixa & "','" & ModuloVendaGeral & "')", NumeroRandow, 30, True)

                    'ATUALIZA O TROCO NO CAIXA
                    RealizaConecaoMysqlDinamicaDataTable("update gw_abertura_caixa set troco='" & FormataMoedaMysql(trococaixa) & "' where numero_caixa='" & NumeroCaixa & "' and fechado=0 and id='" & NumeroFechamentoCaixa & "'", NumeroRandow, 30, True)
                    ' With an ECF printer the added amount goes to EcfSuplimentoIncluir. A False
                    ' return only shows the error text; the inserted row and updated total stay.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfSuplimentoIncluir(txttroco.Text, "TROCO EXTRA") = False Then
                            MsgBox("Ocorreu um erro na impressora fiacal segue o retorno:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                        End If
                    Else
                        ' Same five-line rebuild as in ExcluiTroco, with INCLUSAO as the
                        ' operation.
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce>TROCO EXTRA</ce>')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & EscapaTextoSql(NomeUsuarioAbertura) & "')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & EscapaTextoSql(NomeGerente) & "')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operacao: INCLUSAO')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "<ce><da>Valor " & FormataMoedaBrasil2CasasDecimais(txttroco.Text) & "</da></ce>" & "')", 1, 30, True)

                        GravaImpressaoProducao(NumeroCaixa, Idloja, "TROCO EXTRA", ModuloVendaGeral, "0", "")
                    End If
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                    ' Clearing the box before reloading leaves it ready for the next entry, and
                    ' focus returns to it once the form is re-enabled.
                    txttroco.Text = ""
                    CarregaTroco()

                Else
                    ' No open session matched, so nothing was inserted. The form is re-enabled
                    ' before leaving.
                    MsgBox("Não foi possível selecionar a abertura do caixa,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    prgbarra.Visible = False
                    Me.Enabled = True
                    Exit Sub
                End If


                prgbarra.Visible = False
                Me.Enabled = True

                txttroco.Focus()


            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub CriaColunaGridTroco()
        Try
            ' Six columns are created with the same names as the DataTable columns built in
            ' CarregaTroco. The id and Valor calls differ from the others in their flag arguments,
            ' and only Valor gets the {0:c2} currency format.
            CriaColunaGridGeral(GridView1, GridControl1, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Data", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Módulo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nº Caixa", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            CriaColunaGridGeral(GridView1, GridControl1, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch on each call. It queries the active gw_troco_extra rows for
    ''' this store, session and register, newest id first, and copies them into a new six-column
    ''' table.
    ''' </summary>
    Private Sub CarregaTroco()
        Dim dt As DataTable


        Try
            Dim NumeroRandow As Integer = GeraNumeroRandow()
            dt = New DataTable

            Dim dttroco As New DataTable
            dttroco.Columns.Add("id", GetType(Double))
            ' Data is a String column, so the datahora value is stored as text rather than as a
            ' date.
            dttroco.Columns.Add("Data", GetType(String))
            dttroco.Columns.Add("Operador", GetType(String))
            dttroco.Columns.Add("Módulo", GetType(String))
            dttroco.Columns.Add("Nº Caixa", GetType(Double))
            dttroco.Columns.Add("Valor", GetType(Double))


            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_troco_extra where idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoCaixa & "' and numero_caixa='" & NumeroCaixa & "' and excluido=0 order by id desc", NumeroRandow, 30, True)
            If dt.Rows.Count > 0 Then
                Dim cont As Integer
                For cont = 0 To dt.Rows.Count - 1
                    ' Values are copied by position: datahora to Data, nome_operador to Operador,
                    ' setor to Módulo, then numero_caixa and valor.
                    dttroco.Rows.Add(dt.Rows(cont)("id"), dt.Rows(cont)("datahora"), dt.Rows(cont)("nome_operador"), dt.Rows(cont)("setor"), dt.Rows(cont)("numero_caixa"), dt.Rows(cont)("valor"))

                Next
            End If

            ' The previous binding is dropped before the new table is assigned. When no rows
            ' match, the grid still receives an empty table with its columns.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dttroco


            GridView1.OptionsView.ShowGroupPanel = False
            ' The footer is turned on so the column summaries set up in CriaColunaGridTroco can be
            ' displayed.
            GridView1.OptionsView.ShowFooter = True

            GridView1.BestFitColumns()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txttroco_KeyDown(sender As Object, e As KeyEventArgs) Handles txttroco.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaTroco()
        End If

    End Sub

    Private Sub txttroco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttroco.KeyPress
        ' KeyChar is replaced by whatever ValidaValorMonetarioDigitacao returns for this key press
        ' and the current text.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txttroco.Text)

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaTroco()
    End Sub

    Private Sub VoltaTela()
        ' The form is re-enabled before closing, in case it was left disabled by an operation.
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ExcluiTroco()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaTroco()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Pressing Delete in the grid removes the focused row through the same confirmation used by F8
    ''' and the toolbar button.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiTroco()

        End If

    End Sub
End Class
