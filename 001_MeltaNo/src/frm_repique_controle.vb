' Form that lists the repique records of the current store and cash opening in a grid, records new
' manual repiques for an attendant chosen by numeric code, and soft-deletes manual ones. On load
' it embeds a mini keyboard form, builds the grid columns and then fills them. The global
' FormTecladoVirtual switches between a code value and a value-field value as focus moves between
' the two text boxes. Saving and deleting both disable the form and show a progress bar while they
' work, then reload the grid. F5, Enter in the value box and a toolbar button all lead to the same
' save routine, and Delete and another button lead to the same delete routine.
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports MySql.Data.MySqlClient

Public Class frm_repique_controle
    ''' <summary>
    ''' Called by the close button and by Escape, and sets Enabled back to True before closing.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub
    ''' <summary>
    ''' Save and delete set Enabled to False and call DoEvents, so queued keys are processed while
    ''' work is still running; the Enabled check drops those shortcuts so the routines do not
    ''' re-enter.
    ''' </summary>
    Private Sub frm_repique_controle_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            GravaRepique()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.Delete Then
            ExcluirRepique()
        End If
    End Sub
    ''' <summary>
    ''' Columns are created before CarregaDadosRepique sets the DataSource. The keyboard mode starts
    ''' as the code mode because focus is then placed on the attendant code box.
    ''' </summary>
    Private Sub frm_repique_controle_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            FormTecladoVirtual = "CONTROLE REPIQUE CODIGO"
            Dim FormMinitecladogeral As frm_mini_teclado_geral = New frm_mini_teclado_geral
            ' A Form has to have TopLevel set to False before it can be added to another control's
            ' Controls collection; otherwise WinForms throws.
            FormMinitecladogeral.TopLevel = False
            pnteclado.Controls.Add(FormMinitecladogeral)
            FormMinitecladogeral.Show()

            CriaColunasRepique()
            CarregaDadosRepique()

            txtcodigoatendente.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the rows that are not deleted for Idloja and NumeroFechamentoCaixa, newest id first,
    ''' and copies them into a display table. Building a new table each call means a reload fully
    ''' replaces what the grid showed.
    ''' </summary>
    Private Sub CarregaDadosRepique()
        Try
            GridControl1.DataSource = Nothing

            Dim dtrepique As DataTable = New DataTable
            Dim dados As DataTable = New DataTable
            ' These column names are the same strings passed to CriaColunaGridGeral and read back
            ' by ExcluirRepique through the focused row.
            dados.Columns.Add("id", GetType(Double))
            dados.Columns.Add("Operador", GetType(String))
            dados.Columns.Add("Atendente", GetType(String))
            dados.Columns.Add("Data", GetType(String))
            dados.Columns.Add("Nº Pedido", GetType(Double))
            dados.Columns.Add("Manual", GetType(String))
            dados.Columns.Add("Valor", GetType(Double))
            dtrepique = RealizaConecaoMysqlDinamicaDataTable("select * from gw_controle_repique where excluido=0 and idloja='" & Idloja & "' and numero_abertura='" & NumeroFechamentoCaixa & "' order by id desc", 1, 30, True)
            If dtrepique.Rows.Count > 0 Then
                For c As Integer = 0 To dtrepique.Rows.Count - 1
                    ' The manual field becomes display text: "1" gives MANUAL, and any other value
                    ' such as "0" gives VINCULADO. ExcluirRepique uses this text to decide whether
                    ' a row may be removed.
                    dados.Rows.Add(dtrepique.Rows(c)("id"), dtrepique.Rows(c)("nome_operador"), dtrepique.Rows(c)("nome_atendente"), dtrepique.Rows(c)("datahora"), dtrepique.Rows(c)("numero_pedido"), IIf(dtrepique.Rows(c)("manual") = "1", "MANUAL", "VINCULADO"), dtrepique.Rows(c)("valor"))
                Next
            End If
            GridControl1.DataSource = dados
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.ShowFooter = True
            ' Keeps the grid's current font family and sets the size to 10 for both headers and
            ' rows.
            Dim fontex As New Font(GridView1.Appearance.Row.Font.Name, 10)
            GridView1.Appearance.HeaderPanel.Font = fontex
            GridView1.Appearance.Row.Font = fontex
            GridView1.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' All seven columns request a Sum summary. The id call differs from the others in its third
    ''' argument (True) and its tenth argument (False). The Valor call adds the .NET currency format
    ''' "{0:c2}" (two decimals) and passes True in the argument after it.
    ''' </summary>
    Private Sub CriaColunasRepique()
        Try
            CriaColunaGridGeral(GridView1, GridControl1, True, "id", FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Atendente", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Data", FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nº Pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Manual", FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Valor", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills lblnome with "nome sobrenome" from the user whose code matches and who is neither
    ''' deleted nor disabled in this store. A non-numeric code or no match leaves the label blank,
    ''' and GravaRepique treats a blank label as a missing attendant.
    ''' </summary>
    Private Sub ConsultaAtendente()
        Try
            If IsNumeric(txtcodigoatendente.Text) = False Then
                txtcodigoatendente.Text = ""
                lblnome.Text = ""
                Exit Sub
            End If
            Dim dtret As DataTable = New DataTable
            dtret = RealizaConecaoMysqlDinamicaDataTable("select nome,sobrenome from gw_usuarios where excluido=0 and desabilitado=0 and idloja='" & Idloja & "' and codigo='" & txtcodigoatendente.Text & "'", 1, 30, True)
            If dtret.Rows.Count > 0 Then
                lblnome.Text = dtret.Rows(0)("nome") & " " & dtret.Rows(0)("sobrenome")
            Else
                lblnome.Text = ""
            End If
            dtret = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The lookup runs on every edit, so the label follows the code as it is typed or entered on
    ''' the keyboard panel.
    ''' </summary>
    Private Sub txtcodigoatendente_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtcodigoatendente.EditValueChanged
        If IsNumeric(txtcodigoatendente.Text) = False Then
            txtcodigoatendente.Text = ""
            lblnome.Text = ""
        End If
        ConsultaAtendente()
    End Sub
    ''' <summary>
    ''' Tells the shared keyboard state that input now belongs to the attendant code.
    ''' </summary>
    Private Sub txtcodigoatendente_GotFocus(sender As Object, e As System.EventArgs) Handles txtcodigoatendente.GotFocus
        FormTecladoVirtual = "CONTROLE REPIQUE CODIGO"
    End Sub

    Private Sub txtcodigoatendente_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcodigoatendente.KeyDown

    End Sub

    Private Sub txtcodigoatendente_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcodigoatendente.KeyPress
        ' Each typed character is replaced by whatever SomenteNumeros returns for it.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtvalor_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtvalor.EditValueChanged
        ' Any non-numeric text is wiped, so the box holds either a number or nothing.
        If IsNumeric(txtvalor.Text) = False Then
            txtvalor.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks run in this order: numeric code, a resolved attendant name, numeric value, and a
    ''' value above zero; the first failure shows a message, focuses the field and stops. Example:
    ''' "abc" fails the numeric check, and "0" passes it but fails the greater-than-zero check.
    ''' After confirmation, VendasRepiqueManual gets a number from GeraNumeroCupomVenda along with
    ''' the value, code and name. A False return restores the UI and reports the error.
    ''' </summary>
    Public Sub GravaRepique()
        Try
            If IsNumeric(txtcodigoatendente.Text) = False Then
                MsgBox("Necessário informar o atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigoatendente.Focus()
                Exit Sub
            End If
            If lblnome.Text = "" Then
                MsgBox("Necessário informar o atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtcodigoatendente.Focus()
                Exit Sub
            End If
            If IsNumeric(txtvalor.Text) = False Then
                MsgBox("Necessário informar o valor do repique,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If
            ' The string is compared to 0 through implicit conversion, and this runs only after
            ' IsNumeric has passed.
            If txtvalor.Text <= 0 Then
                MsgBox("Necessário informar o valor do repique,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtvalor.Focus()
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt does not
            ' confirm the save.
            If MsgBox("Você confirma o valor do repique?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If
            Me.Enabled = False
            prgbarra.Visible = True
            ' DoEvents lets the progress bar and the disabled state paint before the blocking save
            ' call.
            My.Application.DoEvents()
            If VendasRepiqueManual(GeraNumeroCupomVenda(), txtvalor.Text, txtcodigoatendente.Text, lblnome.Text) = False Then
                Me.Enabled = True
                prgbarra.Visible = False
                MsgBox("Ocorreu um erro na gravação do repique,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            prgbarra.Visible = False
            Me.Enabled = True

            ' The grid is reloaded first so the new record shows, then the inputs are cleared for
            ' the next entry.
            CarregaDadosRepique()
            txtcodigoatendente.Text = ""
            lblnome.Text = ""
            txtvalor.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            txtcodigoatendente.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub txtvalor_GotFocus(sender As Object, e As System.EventArgs) Handles txtvalor.GotFocus
        ' Switches the shared keyboard state to value entry.
        FormTecladoVirtual = "CONTROLE REPIQUE VALOR"
    End Sub


    Private Sub txtvalor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaRepique()
        End If
    End Sub

    Private Sub txtvalor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvalor.KeyPress
        ' Passes the current text so ValidaValorMonetarioDigitacao can judge the typed character
        ' against what is already there.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaRepique()
    End Sub
    ''' <summary>
    ''' Returns "" for null or empty input; otherwise MySqlHelper.EscapeString escapes quotes and
    ''' backslashes so the name can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Works on the focused grid row. VINCULADO rows are refused with a message, while MANUAL rows
    ''' are soft-deleted after a confirmation that defaults to No. The record gets excluido=1 plus
    ''' the current operator's code and name, so the filter in CarregaDadosRepique no longer returns
    ''' it. After that, one of two follow-up steps runs depending on ModeloEmissorCupomFiscal.
    ''' </summary>
    Private Sub ExcluirRepique()
        Try
            If GridView1.RowCount <= 0 Then
                Exit Sub
            End If
            Dim row As DataRow = GridView1.GetFocusedDataRow
            If IsNothing(row) Then
                Exit Sub
            End If
            If row("Manual").ToString = "VINCULADO" Then
                MsgBox("Este repique esta vinculado a um recebimento, para exclui-lo cancele o cupom,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            If MsgBox("Você deseja realmente excluir este repique?" & vbNewLine & _
                      "Nº Pedido: " & row("Nº Pedido").ToString & vbNewLine & _
                      "Valor R$ " & FormataMoedaBrasil2CasasDecimais(row("Valor").ToString), MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                Me.Enabled = False
                prgbarra.Visible = True
                My.Application.DoEvents()
                ' This update runs before the ECF or print step, so if that step fails the record
                ' still stays deleted.
                RealizaConecaoMysqlDinamicaDataTable("update gw_controle_repique set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' where id='" & row("id").ToString & "'", 1, 30, True)

                ' In ECF mode the removed value is sent to EcfSangriaIncluir; a False return only
                ' shows the ECF's error text.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfSangriaIncluir(row("Valor").ToString, "CANCELAMENTO REPIQUE") = False Then
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                    End If
                Else
                    ' Clears this register's gw_calculadora rows first, so the table holds only
                    ' the lines inserted below. The tagged text is stored exactly as written.
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce>REPIQUE EXCLUSAO</ce>')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Operador: " & TextoSql(NomeUsuarioAbertura) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Gerente: " & TextoSql(NomeGerente) & "')", 1, 30, True)
                    ' Date.Now is concatenated using the current culture's default date-time
                    ' format.
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Data: " & Date.Now & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','Atendente: " & TextoSql(row("Atendente").ToString) & "')", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<ce><da>Valor " & FormataMoedaBrasil2CasasDecimais(row("Valor").ToString) & "</da></ce>')", 1, 30, True)
                    GravaImpressaoProducao(NumeroCaixa, Idloja, "REPIQUE INCLUSAO", ModuloVendaGeral, "0", "")
                End If
                ' The grid is reloaded so the deleted row disappears before the form is
                ' re-enabled.
                CarregaDadosRepique()
                prgbarra.Visible = False
                Me.Enabled = True
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ExcluirRepique()
    End Sub

    ''' <summary>
    ''' Every column header menu is emptied, so right-clicking a header shows no grid options.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.MenuType = GridMenuType.Column Then
            Dim menu As DevExpress.XtraGrid.Menu.GridViewColumnMenu = CType(e.Menu, DevExpress.XtraGrid.Menu.GridViewColumnMenu)
            menu.Items.Clear()
            If menu.Column IsNot Nothing Then
            End If
        End If
    End Sub
End Class
