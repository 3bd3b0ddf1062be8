' Drives the mass-mail form. It geocodes client addresses and writes latitude and longitude back
' to gw_clientes, and it toggles filter fields by person type. It creates email templates and
' opens them in WebBrowser2 through the GwEmailMarketing page on the Wamp host. It lists finalized
' templates in GridView4 for scheduling, and fills the predicted send date and time from the
' chosen period. Every query goes through the shared Sql string and the RsTabela reader filled by
' RealizaConecaoMysql, so each routine closes RsTabela before it issues its next query.
Imports System.Math
Imports System.Data.DataTable
Imports GwCriptografiaDll
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports GwDllEstoque
Imports ExpertPdf.HtmlToPdf
Imports ACBrFrameWork
Imports NFe

Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim dados As String = e.Url.ToString
        Dim wb As WebBrowser = sender 'este evento sera realizado uma vez que carregar completamente a pagina
    End Sub

    ''' <summary>
    ''' Asks for confirmation, counts active clients for the progress caption, then reads every
    ''' non-deleted client. Each client with all five address fields filled is geocoded and its
    ''' coordinates are stored. Every other client, or any bad reply, adds to the not-located total
    ''' shown at the end.
    ''' </summary>
    Private Sub ObterLocalizacao()
        ' Any runtime error jumps to Trata_Erro, which re-enables the form and hides the progress
        ' item before it warns the user.
        On Error GoTo Trata_Erro
        ' vbDefaultButton2 makes No the default, so pressing Enter cancels the long run.
        Dim Msg As String = MsgBox("Você confirma a localização dos clientes cadastrado?" + vbNewLine + "Este processo é um pouco demorado dependendo do numero de clientes cadastrados.", vbYesNo + vbDefaultButton2, "Gw")
        If Msg = vbNo Then Exit Sub
        Dim lat As String
        Dim lng As String
        Dim RetornoDoGoogle As String
        Dim DadosLocalizacao() As String
        Dim totallocalizado As Double
        Dim totalnaolocalizado As Double

        Dim total As Double = 0
        Dim cont As Double = 0
        totallocalizado = 0
        totalnaolocalizado = 0

        ' The form stays disabled for the whole loop because DoEvents below keeps processing user
        ' input.
        Me.Enabled = False

        prgbar.Links(0).Visible = True

        ' The count only feeds the "x de total" caption and the final summary. A null count is
        ' treated as 0.
        Sql = "select count(id) as total from gw_clientes where excluido=0"
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            RsTabela.Read()
            If Not IsDBNull(RsTabela("total")) Then
                total = RsTabela("total")
            Else
                total = 0
            End If
        End If
        RsTabela.Close()

        cont = 0

        Sql = "select id,cep,endereco,numero,bairro,cidade from gw_clientes where excluido=0"
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            While RsTabela.Read
                ' Lets the progress caption repaint on each client of what can be a long loop.
                My.Application.DoEvents()
                cont = cont + 1
                prgbar.Links(0).Caption = "Localizando Cliente " & cont & " de " & total
                ' Appending "" turns DBNull into an empty string, so a null column counts as
                ' missing. The cep is required here even though it is not sent to the geocoder.
                If RsTabela("cep") & "" <> "" And RsTabela("endereco") & "" <> "" And RsTabela("numero") & "" <> "" And RsTabela("bairro") & "" <> "" And RsTabela("cidade") & "" <> "" Then
                    ' The query joins the fields with commas, for example "Rua
                    ' A,10,Centro,Campinas".
                    RetornoDoGoogle = GoogleObtermLatitudeLongitude(RsTabela("endereco") & "," & RsTabela("numero") & "," & RsTabela("bairro") & "," & RsTabela("cidade"))
                    ' GoogleObtermLatitudeLongitude signals failure with the literal "ERROR".
                    If RetornoDoGoogle <> "ERROR" Then
                        DadosLocalizacao = Split(RetornoDoGoogle, ",")
                        ' Only a reply that splits into exactly two parts is stored. For example,
                        ' "-22.9,-47.06" gives lat "-22.9" and lng "-47.06". Any extra comma in
                        ' the reply makes more parts, and the client is counted as not located.
                        If DadosLocalizacao.Length = 2 Then
                            lat = DadosLocalizacao(0)
                            lng = DadosLocalizacao(1)
                            ' The update uses the separate RealizaConecaoMysql2 helper while
                            ' RsTabela is still being read by this loop.
                            Sql = "update gw_clientes set lat='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(lat) & "',lng='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(lng) & "' where id='" & RsTabela("id") & "'"
                            RealizaConecaoMysql2(Sql)
                            totallocalizado = totallocalizado + 1
                            DadosLocalizacao = Nothing
                        Else
                            totalnaolocalizado = totalnaolocalizado + 1
                        End If

                    Else
                        totalnaolocalizado = totalnaolocalizado + 1
                    End If
                Else
                    totalnaolocalizado = totalnaolocalizado + 1
                End If
            End While
        End If
        RsTabela.Close()

        Me.Enabled = True
        prgbar.Links(0).Visible = False

        ' The processed total comes from the earlier count query, while the two other totals come
        ' from this loop.
        MsgBox("Operação concluída com sucesso!" + vbNewLine + "Total de Cliente(s) processado(s) " & total & vbNewLine & "Total Localizado(s) " & totallocalizado & vbNewLine & "Total não localizado(s) " & totalnaolocalizado, vbInformation + vbOKOnly, "Gw")

        Exit Sub
Trata_Erro:
        Me.Enabled = True
        prgbar.Links(0).Visible = False
        MsgBox("Ocorreu um erra na tentativa da localização do cliente,tente novamente mais tarde!", vbCritical + vbOKOnly, "Gw")
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ObterLocalizacao()
    End Sub

    ''' <summary>
    ''' Enables the age, monthly value and sex filters for FISICA and AMBOS. JURIDICA clears and
    ''' disables age and value, and forces sex to "AMBOS". Any other text leaves the controls
    ''' unchanged.
    ''' </summary>
    Private Sub HabilitaPessoaFisicaJuridica()
        On Error GoTo Trata_Erro
        'HABILITA OS CAMPOS REFERENTE O CADASTRO DA PESSOA FISICA CASO A PESSOA SEJA FISICA
        Select Case cbopessoa.Text
            Case "FISICA"
                cbosexo.Enabled = True
                cbooperadoridade.Enabled = True
                cbooperador.Enabled = True
                txtidade.Enabled = True
                txtvalormes.Enabled = True
                'DESABITILITA CASO SEJA PESSOA JURIDICA
            Case "JURIDICA"
                cbosexo.Enabled = False
                cbooperadoridade.Enabled = False
                cbooperador.Enabled = False
                txtidade.Text = ""
                txtidade.Enabled = False
                txtvalormes.Text = ""
                txtvalormes.Enabled = False
                cbosexo.Text = "AMBOS"
            Case "AMBOS"
                cbosexo.Enabled = True
                cbosexo.Enabled = True
                cbooperadoridade.Enabled = True
                cbooperador.Enabled = True
                txtidade.Enabled = True
                txtvalormes.Enabled = True
        End Select
        Exit Sub
Trata_Erro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub cbopessoa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbopessoa.SelectedIndexChanged
        HabilitaPessoaFisicaJuridica()
    End Sub


    ''' <summary>
    ''' Inserts a new template row stamped with store, operator, date and time, and cash register.
    ''' It then reads that row's id back and opens the editor page for it in WebBrowser2.
    ''' </summary>
    Private Sub NovoModeloEmail()
        On Error GoTo Trata_Erro
        Me.Enabled = False

        ' The operator name is escaped, and appending "" turns Nothing into an empty string before
        ' escaping.
        Sql = "insert into gw_maladireta_modelo (idloja,codigo_operador,nome_operador,datahora,data_base,numero_caixa) values ('" & mdllicenca.Idloja & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & mdllicenca.NumeroCaixa & "')"
        RealizaConecaoMysql(Sql)
        RsTabela.Close()
        ' Treats the highest non-deleted id for this store and register as the row just inserted.
        Sql = "select id from gw_maladireta_modelo where excluido=0 and idloja='" & mdllicenca.Idloja & "' and numero_caixa='" & mdllicenca.NumeroCaixa & "' order by id desc limit 0,1"
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            RsTabela.Read()
            WebBrowser2.ScriptErrorsSuppressed = True
            ' The URL carries idloja and the new template id as query parameters. Host and port
            ' come from ServidorBancoGw and PortaWamp.
            WebBrowser2.Navigate("http://" & ServidorBancoGw & ":" & PortaWamp & "\GwEmailMarketing\index.php?idloja=" & mdllicenca.Idloja & "&modelo=" & RsTabela("id"))
            RsTabela.Close()
        Else
            RsTabela.Close()
            Me.Enabled = True
            MsgBox("Não foi possível gerar o id do modelo,operação cancelada!", vbCritical + vbOKOnly, "Gw")
        End If

        ' Runs after both branches, so the form is re-enabled and the reader closed whatever the
        ' outcome.
        RsTabela.Close()
        Me.Enabled = True
        Exit Sub
Trata_Erro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        NovoModeloEmail()
    End Sub

    ''' <summary>
    ''' F5 opens the general search dialog modally.
    ''' </summary>
    Private Sub txtcodigoprodutoetiqueta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcodigoprodutoetiqueta.KeyDown
        If e.KeyCode = Keys.F5 Then
            frm_procura_geral_novo.ShowDialog()
        End If
    End Sub

    Private Sub txtcodigoprodutoetiqueta_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcodigoprodutoetiqueta.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Clears any text that is not numeric, such as pasted letters. This complements the keystroke
    ''' filter in KeyPress.
    ''' </summary>
    Private Sub txtcodigoprodutoetiqueta_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtcodigoprodutoetiqueta.TextChanged
        If Not IsNumeric(txtcodigoprodutoetiqueta.Text) Then
            txtcodigoprodutoetiqueta.Text = ""
        End If
    End Sub

    Private Sub txtqtdestiqueta_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtqtdestiqueta.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtqtdestiqueta_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtqtdestiqueta.TextChanged
        If Not IsNumeric(txtqtdestiqueta.Text) Then
            txtqtdestiqueta.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the campaign form modally, and any exception is logged through GravaErroGeral.
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try
            Dim frm As New frm_campanha
            frm.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView4's columns to match a four-column DataTable. It then fills the table with
    ''' this store's finalized, non-deleted templates, newest first, and binds it to the grid.
    ''' </summary>
    Private Sub CarregaModeloNovaCampanha()
        On Error GoTo Trata_Erro
        'ESTA SUBROTINA E CHAMADA DENTRO DO FORMULARIO QUE DESEJE COLOCAR O GRID
        'monta o grid
        Dim tblp As New System.Data.DataTable
        tblp.Columns.Add("Cód do Modelo", GetType(Double))
        tblp.Columns.Add("Descrição", GetType(String))
        tblp.Columns.Add("Nome Operador", GetType(String))
        tblp.Columns.Add("Data e Hora", GetType(DateTime))

        Me.GridControl4.DataSource = Nothing
        Dim colview As ColumnView = CType(Me.GridControl4.MainView, ColumnView)
        colview.Columns.Clear()

        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        col = colview.Columns.AddField("Cód do Modelo")
        ' Setting VisibleIndex to the current column count places each new column after the
        ' previous one.
        col.VisibleIndex = Me.GridView4.Columns.Count
        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        col.OptionsColumn.AllowEdit = False
        col.OptionsFilter.AllowFilter = True


        col = colview.Columns.AddField("Descrição")
        col.VisibleIndex = Me.GridView4.Columns.Count
        col.DisplayFormat.FormatType.ToString()
        col.OptionsColumn.AllowEdit = False
        col.OptionsFilter.AllowFilter = True

        col = colview.Columns.AddField("Nome Operador")
        col.VisibleIndex = Me.GridView4.Columns.Count
        col.DisplayFormat.FormatType.ToString()
        col.OptionsColumn.AllowEdit = False
        col.OptionsFilter.AllowFilter = True

        col = colview.Columns.AddField("Data e Hora")
        col.VisibleIndex = Me.GridView4.Columns.Count
        col.DisplayFormat.FormatString = "G"
        col.OptionsColumn.AllowEdit = False
        col.OptionsFilter.AllowFilter = True

        Sql = "select id,descricao, datahora, nome_operador from gw_maladireta_modelo where excluido=0 and idloja='" & mdllicenca.Idloja & "' and finalizado=1 order by id Desc"
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then

            While RsTabela.Read()
                ' Values are added by position in the table's column order (id, description,
                ' operator, date and time), not in the SELECT's order.
                tblp.Rows.Add(RsTabela("id"), RsTabela("descricao"), RsTabela("nome_operador"), RsTabela("datahora"))
            End While
        End If
        RsTabela.Close()

        Me.GridControl4.DataSource = tblp
        Me.GridView4.OptionsView.ShowFooter = False
        Me.GridView4.OptionsView.ShowGroupedColumns = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        ' Column widths are fitted only after the data is bound, so they reflect the loaded rows.
        DirectCast(GridControl4.FocusedView, GridView).BestFitColumns()

        Exit Sub
Trata_Erro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    ''' <summary>
    ''' Copies the clicked template's id and description into the scheduling fields by column
    ''' position. It also suggests a send time one hour from now, for example 15:20 at 14:20.
    ''' </summary>
    Private Sub GridView4_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView4.RowCellClick
        With Me.GridView4
            Dim x As System.Data.DataRow = .GetDataRow(.FocusedRowHandle)
            txtId.Text = x(0)
            txtModelo.Text = x(1)
        End With
        Dim horario As System.DateTime = System.DateTime.Now
        horario = horario.AddHours(1)
        txtHorario.Text = FormatDateTime(horario, DateFormat.ShortTime)
    End Sub

    ''' <summary>
    ''' Switches to the first tab and opens the double-clicked template in the same editor URL used
    ''' when a template is created.
    ''' </summary>
    Private Sub GridView4_DoubleClick(sender As Object, e As System.EventArgs) Handles GridView4.DoubleClick
        Dim idmodelo As Double
        With Me.GridView4
            Dim x As System.Data.DataRow = .GetDataRow(.FocusedRowHandle)
            idmodelo = x(0)
        End With
        XtraTabControl2.SelectedTabPage = XtraTabControl2.TabPages(0)

        WebBrowser2.ScriptErrorsSuppressed = True
        WebBrowser2.Navigate("http://" & ServidorBancoGw & ":" & PortaWamp & "\GwEmailMarketing\index.php?idloja=" & mdllicenca.Idloja & "&modelo=" & idmodelo)
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        'retirado esta função 
    End Sub

    ''' <summary>
    ''' Inserts a counter row for this store and register and reads back the newest id for that
    ''' pair. It then deletes older rows for the same pair and returns the id as a string. For
    ''' example, with ids 5 and 6 present, the insert creates 7, rows 5 and 6 are removed, and "7"
    ''' is returned.
    ''' </summary>
    Private Function geraNumeroCanpanha()

        ' Starts as "0", which is returned if the select finds no row.
        Dim idnumero As String = 0
        Sql = "INSERT INTO gw_maladireta_numero (idloja, numero_caixa) VALUES ('" & mdllicenca.Idloja & "', '" & mdllicenca.NumeroCaixa & "')"
        RealizaConecaoMysql(Sql)
        Sql = "select id from gw_maladireta_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' and idloja='" & mdllicenca.Idloja & "' order by id desc limit 1"

        RealizaConecaoMysql(Sql)

        If RsTabela.HasRows Then
            While RsTabela.Read
                idnumero = RsTabela("id")
            End While
        End If

        Sql = "DELETE FROM gw_maladireta_numero WHERE id < '" & idnumero & "' and numero_caixa='" & mdllicenca.NumeroCaixa & "' and idloja='" & mdllicenca.Idloja & "'"
        RealizaConecaoMysql(Sql)

        Return idnumero

    End Function

    ''' <summary>
    ''' Shows the controls that match the chosen period and, where a time is set, writes the
    ''' predicted send date and time into txtPrevDataHoraEnvio.
    ''' </summary>
    Private Sub cmbPeriodo_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPeriodo.SelectedIndexChanged
        On Error GoTo Trata_Erro


        ' Daily sending keeps the weekday controls visible but cleared and disabled.
        If cmbPeriodo.Text = "Diário" Then
            lblData.Visible = False
            txtData.Visible = False
            cmbDiaSemana.Visible = True
            lblDiaSemana.Visible = True

            cmbDiaSemana.Text = ""
            cmbSemana.Text = ""
            cmbDiaSemana.Enabled = False
            cmbSemana.Enabled = False

            Dim horarioantespermitido As System.DateTime = System.DateTime.Now
            horarioantespermitido = horarioantespermitido.AddMinutes(15)
            ' Storing the short-time string back into a Date keeps only the time of day. The
            ' cutoff and a time typed in txtHorario are therefore compared by clock time alone.
            horarioantespermitido = FormatDateTime(horarioantespermitido, DateFormat.ShortTime)
            Dim horarioselecionado As System.DateTime
            If IsDate(txtHorario.Text) Then
                horarioselecionado = txtHorario.Text
            Else
                horarioselecionado = System.DateTime.Now
            End If

            ' A time earlier than now plus 15 minutes moves to tomorrow. For example, at 14:50 the
            ' cutoff is 15:05, so 15:00 gives tomorrow's date and 16:00 gives today's.
            If horarioselecionado < horarioantespermitido Then

                Dim dataAmanha As DateTime = Now()
                dataAmanha = dataAmanha.AddDays(1)
                If IsDate(txtHorario.Text) Then
                    txtPrevDataHoraEnvio.Text = Format(dataAmanha, "d") + " " + txtHorario.Text
                End If

            Else

                Dim DataHoje As DateTime = Now()
                If IsDate(txtHorario.Text) Then
                    txtPrevDataHoraEnvio.Text = Format(DataHoje, "d") + " " + txtHorario.Text
                End If
            End If


        ElseIf cmbPeriodo.Text = "Semanal" Then
            ' Weekly sending enables only the weekday selector and needs a day chosen before it
            ' computes a date.
            lblData.Visible = False
            txtData.Visible = False
            cmbDiaSemana.Visible = True
            lblDiaSemana.Visible = True

            cmbSemana.Text = ""
            cmbSemana.Enabled = False
            cmbDiaSemana.Enabled = True
            If cmbDiaSemana.Text <> "" Then
                cmbSemana.Text = ""
                cmbSemana.Enabled = False
                cmbDiaSemana.Enabled = True


                Dim diasemana As Double

                ' Numbers the days Domingo=1 through Sábado=7, matching DayOfWeek+1 below, where
                ' Sunday is 0.
                If cmbDiaSemana.Text = "Domingo" Then
                    diasemana = 1
                ElseIf cmbDiaSemana.Text = "Segunda" Then
                    diasemana = 2
                ElseIf cmbDiaSemana.Text = "Terça" Then
                    diasemana = 3
                ElseIf cmbDiaSemana.Text = "Quarta" Then
                    diasemana = 4
                ElseIf cmbDiaSemana.Text = "Quinta" Then
                    diasemana = 5
                ElseIf cmbDiaSemana.Text = "Sexta" Then
                    diasemana = 6
                ElseIf cmbDiaSemana.Text = "Sábado" Then
                    diasemana = 7
                Else
                    diasemana = 0
                End If

                Dim diasemanaatual As Double
                Dim diferencaamaior As Double
                Dim diferencamenor As Double
                Dim DataSelecionada As DateTime

                diasemanaatual = CInt(Date.Today.DayOfWeek) + 1
                DataSelecionada = Now()

                ' A day earlier in the week wraps into next week, and a later or equal day stays
                ' in this week. For example, on Wednesday (4), Monday (2) gives 7-4+2=5 days
                ' ahead, and Friday (6) gives 2 days. The same day gives 0, so today. An
                ' unrecognized day (0) adds 7 minus today's number, landing on Saturday.
                If diasemana < diasemanaatual Then

                    diferencaamaior = 7 - diasemanaatual
                    DataSelecionada = DataSelecionada.AddDays(diferencaamaior + diasemana)
                Else

                    diferencamenor = diasemana - diasemanaatual
                    DataSelecionada = DataSelecionada.AddDays(diferencamenor)


                End If
                If IsDate(txtHorario.Text) Then
                    txtPrevDataHoraEnvio.Text = Format(DataSelecionada, "d") + " " + txtHorario.Text
                End If

            End If

        ElseIf cmbPeriodo.Text = "Data" Then
            ' The specific-date option shows a masked dd/mm/yyyy field and hides the weekday
            ' selector. No predicted date is computed in this branch.
            lblData.Visible = True
            txtData.Visible = True
            cmbDiaSemana.Visible = False
            lblDiaSemana.Visible = False
            cmbSemana.Enabled = False
            txtData.Mask = "00/00/0000"
            txtData.ValidatingType = GetType(System.DateTime)
            txtData.TextAlign = HorizontalAlignment.Right
        Else
            ' Any other period text shows and enables both the weekday and week selectors.
            lblData.Visible = False
            txtData.Visible = False
            cmbDiaSemana.Visible = True
            lblDiaSemana.Visible = True
            cmbDiaSemana.Enabled = True
            cmbSemana.Enabled = True

        End If

        Exit Sub
Trata_Erro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)

    End Sub


End Class
