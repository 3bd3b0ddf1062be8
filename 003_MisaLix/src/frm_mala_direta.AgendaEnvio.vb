' Soft-deletes mail-merge models and campaigns, and works out a preview send date and time from
' the chosen period, week of the month, weekday and time fields. Deletions set excluido=1.
' Campaign and manager rows also get the operator and a timestamp. The model to delete comes from
' txtId, and the campaign from numCampanha, which a grid click sets. The combo and time-field
' handlers call CalculaDataEnvio, which uses GetWeekInMonth and GetNumberOfWeeks to place today
' within the month and then writes txtPrevDataHoraEnvio. Query results are read from the shared
' RsTabela reader, and the radio group switches the shared SMTP settings and TipoEnvio between two
' provider configurations.
Imports DevExpress.XtraPrinting
Imports System
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices


Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks the model in txtId as deleted. If the user agrees, it also marks every open campaign
    ''' that uses the model, together with that campaign's manager rows, and then reloads the model
    ''' list and clears the fields. Any runtime error jumps to trataerro and is logged through
    ''' GravaErroGeral instead of being shown.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        'Deletar Modelo
        On Error GoTo trataerro
        If txtId.Text = "" Then
            MsgBox("Selecione um Modelo para ser Excluido", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        ' Stays 0 when no active, unfinished campaign uses the model. Otherwise it ends holding
        ' the number from the last row read, so the check only asks whether any such campaign
        ' exists.
        Dim numero_campanha As Double = 0
        Sql = "select numero_campanha from gw_maladireta_campanha where excluido=0 and finalizado = 0 and  numero_modelo='" & MySqlHelper.EscapeString(txtId.Text) & "'"
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            Do While RsTabela.Read = True
                numero_campanha = RsTabela("numero_campanha")
            Loop
        End If
        If numero_campanha <> 0 Then
            Dim resposta As New DialogResult
            resposta = MessageBox.Show("O Modelo já esta cadastrado em uma ou mais campanha(s), deseja excluir juntamente com a(s) campanha(s)?", "Gw", MessageBoxButtons.YesNo)
            If resposta = DialogResult.No Then Exit Sub
            ' The model row is marked before the campaigns, so answering Yes removes the model
            ' even if a later campaign update fails.
            Sql = "update gw_maladireta_modelo set excluido=1 where id='" & MySqlHelper.EscapeString(txtId.Text) & "'"
            RealizaConecaoMysql(Sql)
            ' Grouped by numero_campanha so that each campaign is updated once, even when it has
            ' several rows for this model.
            Sql = "select numero_campanha from gw_maladireta_campanha where excluido=0 and finalizado = 0 and  numero_modelo='" & MySqlHelper.EscapeString(txtId.Text) & "' group by numero_campanha"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Do While RsTabela.Read = True
                    numero_campanha = RsTabela("numero_campanha")
                    Sql = "update gw_maladireta_campanha set excluido=1,data_excluido = '" & ObterDataHoraPadraoMysql() & "', codigo_operador_excluido = '" & CodigoUsuarioAbertura & "', " & _
                          "nome_operador_excluido = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "'  where numero_campanha='" & numero_campanha & "'"
                    ' Updates inside the read loop go through RealizaConecaoMysql2, because
                    ' calling RealizaConecaoMysql here would replace the RsTabela reader the loop
                    ' is still reading.
                    RealizaConecaoMysql2(Sql)
                    Sql = "update gw_maladireta_gerenciador set excluido=1,datahora_excluido = '" & ObterDataHoraPadraoMysql() & "', codigo_operador_excluido = '" & CodigoUsuarioAbertura & "', " & _
                          "nome_operador_excluido = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "'  where numero_campanha='" & numero_campanha & "'"
                    RealizaConecaoMysql2(Sql)
                Loop
            End If

        Else


            Dim resultado As New DialogResult

            resultado = MessageBox.Show("Confirma a Exclusão deste Modelo?", "Gw", MessageBoxButtons.YesNo)
            If resultado = DialogResult.No Then Exit Sub


            Sql = "update gw_maladireta_modelo set excluido=1 where id='" & MySqlHelper.EscapeString(txtId.Text) & "'"
            RealizaConecaoMysql(Sql)

        End If

        ' Both branches end here: the model list is reloaded and the fields are cleared, so txtId
        ' no longer points at the deleted model.
        CarregaModeloNovaCampanha()
        txtId.Text = ""
        txtModelo.Text = ""
        txtHorario.Text = ""

        MsgBox("Modelo Ecluido com Sucesso!", MsgBoxStyle.Critical, "Gw")
        Exit Sub
trataerro:
        MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        'Deletar Campanha
        On Error GoTo trataerro
        ' numCampanha is set by a click on GridView5, and zero means no campaign has been picked.
        If numCampanha = 0 Then
            MsgBox("Selecione um Modelo para ser Excluido", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        Dim resultado As New DialogResult

        resultado = MessageBox.Show("Confirma a Exclusão desta Campanha?", "Gw", MessageBoxButtons.YesNo)
        If resultado = DialogResult.No Then Exit Sub

        ' The campaign and its manager rows get the same excluded flag, plus the operator code,
        ' operator name and timestamp.
        Sql = "update gw_maladireta_campanha set excluido=1,data_excluido = '" & ObterDataHoraPadraoMysql() & "', codigo_operador_excluido = '" & CodigoUsuarioAbertura & "', " & _
              "nome_operador_excluido = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "'  where numero_campanha='" & numCampanha & "'"


        RealizaConecaoMysql(Sql)

        Sql = "update gw_maladireta_gerenciador set excluido=1,datahora_excluido = '" & ObterDataHoraPadraoMysql() & "', codigo_operador_excluido = '" & CodigoUsuarioAbertura & "', " & _
              "nome_operador_excluido = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "'  where numero_campanha='" & numCampanha & "'"

        RealizaConecaoMysql(Sql)

        CarregaCampanhasCriadas()
        ' Reset so that another deletion needs a new grid selection.
        numCampanha = 0

        MsgBox("Campanha Excluída com Sucesso!", MsgBoxStyle.Critical, "Gw")
        Exit Sub
trataerro:
        MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    Private Sub GridView5_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView5.RowCellClick
        ' Reads the focused row rather than e.RowHandle, and takes column 0 of its data row as the
        ' campaign number.
        Dim Row As DataRow = GridView5.GetDataRow(GridView5.FocusedRowHandle)
        numCampanha = Row.Item(0)
    End Sub

    ''' <summary>
    ''' Returns the 1-based week of the month as the gap between the week-of-year of the date and of
    ''' the 1st of its month, with weeks starting on the system's first day. Example with Sunday
    ''' first: if the 1st is a Wednesday, the 5th starts week 2 and the 12th falls in week 3.
    ''' </summary>
    Public Function GetWeekInMonth(ByVal dtDate As DateTime) As Integer
        'Calcula a semana na data informada
        Dim intWeek As Integer = DatePart(DateInterval.WeekOfYear, dtDate, FirstDayOfWeek.System, FirstWeekOfYear.Jan1)
        Dim intWeekOne As Integer = DatePart(DateInterval.WeekOfYear, New DateTime(dtDate.Year, dtDate.Month, 1), FirstDayOfWeek.System, FirstWeekOfYear.Jan1)
        Return intWeek - intWeekOne + 1
    End Function

    ''' <summary>
    ''' Counts how many calendar weeks, each starting on StartingDay, the month of dt touches,
    ''' including partial weeks at either end.
    ''' </summary>
    Private Function GetNumberOfWeeks(ByVal dt As DateTime, ByVal StartingDay As DayOfWeek) As Integer
        'Calcula o número de semanas que o mês tem.
        Dim dtFirst As New DateTime(dt.Year, dt.Month, 1)
        Dim valueThursday As Integer
        Dim dimDays As Integer = DateTime.DaysInMonth(dtFirst.Year, dtFirst.Month)
        ' valueThursday is the length of the first, possibly partial week: the days from the 1st
        ' up to the day before the next StartingDay. With StartingDay Sunday (0) and the 1st on a
        ' Wednesday (3) it is 7 - 3 = 4, and a 1st that is itself StartingDay gives a full 7. Mod
        ' 7 folds the sums above 7 that occur when StartingDay comes after the 1st's weekday.
        valueThursday = StartingDay + 7 - dtFirst.DayOfWeek
        If valueThursday > 7 Then valueThursday = valueThursday Mod 7


        ' Adds one for the first week, then the whole weeks after it, then one more for a trailing
        ' partial week. Example: a 31-day month starting on a Wednesday leaves 27 days after the
        ' first 4, Int(27/7) is 3 with remainder 6, giving 1+3+1 = 5 weeks. A 28-day month
        ' starting on a Sunday gives 1+3+0 = 4.
        Return 1 + Int((dimDays - valueThursday) / 7) + IIf(((dimDays - valueThursday) Mod 7 <> 0), 1, 0)

    End Function

    ''' <summary>
    ''' Targets the chosen weekday in the chosen week of the current month. A choice already in the
    ''' past clears the offending combo, focuses it and leaves. The preview is written only when
    ''' txtHorario holds a valid time.
    ''' </summary>
    Private Sub CalculaDataEnvio()
        'Calcula e preenche a data e hora de envio
        Dim dataEncontrada As DateTime
        Dim diferenca As Double
        Dim numDiaPesquisa As Double
        ' Uses 1 = Sunday through 7 = Saturday, the same scale as numDiaPesquisa below.
        Dim diaAtualNum As Double = Date.Today.DayOfWeek + 1
        ' The week positions come from ObterDataAtualPadraoMysql, while the date that gets shifted
        ' starts from Now.
        Dim ultimaSemana As Double = GetNumberOfWeeks(ObterDataAtualPadraoMysql, DayOfWeek.Sunday)
        Dim PrimeiraSemana As Double = GetWeekInMonth(ObterDataAtualPadraoMysql)
        Dim multiplicadorNumSemana As Double
        dataEncontrada = Now
        ' Keeps the current month number as text, so it can be compared with the month of the
        ' computed date in the last-week case.
        Dim dataEncontrada2 As String = dataEncontrada.Month.ToString

        Dim semanaInformada As Double
        Dim adicionadias As Double


        '1	Domingo
        '2	Segunda
        '3	Terça
        '4	Quarta
        '5	Quinta
        '6	Sexta
        '7	Sábado
        If cmbDiaSemana.Text = "Domingo" Then numDiaPesquisa = 1
        If cmbDiaSemana.Text = "Segunda" Then numDiaPesquisa = 2
        If cmbDiaSemana.Text = "Terça" Then numDiaPesquisa = 3
        If cmbDiaSemana.Text = "Quarta" Then numDiaPesquisa = 4
        If cmbDiaSemana.Text = "Quinta" Then numDiaPesquisa = 5
        If cmbDiaSemana.Text = "Sexta" Then numDiaPesquisa = 6
        If cmbDiaSemana.Text = "Sábado" Then numDiaPesquisa = 7
        ' Any text other than the seven names gives 0.
        If cmbDiaSemana.Text <> "Domingo" And cmbDiaSemana.Text <> "Segunda" And cmbDiaSemana.Text <> "Terça" And cmbDiaSemana.Text <> "Quarta" And cmbDiaSemana.Text <> "Quinta" And cmbDiaSemana.Text <> "Sexta" And cmbDiaSemana.Text <> "Sábado" Then numDiaPesquisa = 0

        ' Every week branch follows the same rules. A chosen week earlier than the current one is
        ' rejected. The current week accepts only today or a later weekday. A later week adds days
        ' by formula. Texts other than these four options leave the preview unchanged.
        If cmbSemana.Text = "Primeira Semana" Then
            semanaInformada = 1

            If PrimeiraSemana > 1 Then 'Não é primeiro semana do mês
                MsgBox("Semana Informada Inválida, ", MsgBoxStyle.Critical, "Gw")
                cmbSemana.Text = ""
                cmbSemana.Focus()
                Exit Sub
            ElseIf PrimeiraSemana = 1 Then
                If diaAtualNum > numDiaPesquisa Then
                    MsgBox("Dia da Semana Informada Inválida", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Text = ""
                    cmbDiaSemana.Focus()
                    Exit Sub
                Else
                    ' Same-week case: move forward by the weekday difference. For example, today
                    ' Tuesday (3) with Friday (6) chosen gives 3 days, and today's own weekday
                    ' gives 0.
                    diferenca = numDiaPesquisa - diaAtualNum
                    dataEncontrada = dataEncontrada.AddDays(diferenca)

                    If IsDate(txtHorario.Text) = True Then
                        txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                    End If

                End If
            End If
        ElseIf cmbSemana.Text = "Segunda Semana" Then
            semanaInformada = 2
            If PrimeiraSemana > 2 Then 'Não é segunda semana do mês
                MsgBox("Semana Informada Inválida, ", MsgBoxStyle.Critical, "Gw")
                cmbSemana.Text = ""
                cmbSemana.Focus()
                Exit Sub
            ElseIf PrimeiraSemana = 2 Then
                If diaAtualNum > numDiaPesquisa Then
                    MsgBox("Dia da Semana Informada Inválida", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Text = ""
                    cmbDiaSemana.Focus()
                    Exit Sub
                Else
                    diferenca = numDiaPesquisa - diaAtualNum
                    dataEncontrada = dataEncontrada.AddDays(diferenca)

                    If IsDate(txtHorario.Text) = True Then
                        txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                    End If

                End If
            Else
                ' Adds the days to the end of this week (Saturday), then the full weeks in
                ' between, then the target weekday. Example: today Tuesday (3) in week 1 with
                ' Friday (6) of week 2 gives 4 + 0 + 6 = 10 days, which is next week's Friday.
                adicionadias = (7 - diaAtualNum) + ((semanaInformada - PrimeiraSemana - 1) * 7) + numDiaPesquisa
                dataEncontrada = dataEncontrada.AddDays(adicionadias)
                If IsDate(txtHorario.Text) = True Then
                    txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                End If
            End If
        ElseIf cmbSemana.Text = "Terceira Semana" Then
            semanaInformada = 3

            If PrimeiraSemana > 3 Then 'Não é terceira semana do mês
                MsgBox("Semana Informada Inválida, ", MsgBoxStyle.Critical, "Gw")
                cmbSemana.Text = ""
                cmbSemana.Focus()
                Exit Sub
            ElseIf PrimeiraSemana = 3 Then
                If diaAtualNum > numDiaPesquisa Then
                    MsgBox("Dia da Semana Informada Inválida", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Text = ""
                    cmbDiaSemana.Focus()
                    Exit Sub
                Else
                    diferenca = numDiaPesquisa - diaAtualNum
                    dataEncontrada = dataEncontrada.AddDays(diferenca)

                    If IsDate(txtHorario.Text) = True Then
                        txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                    End If

                End If

            Else
                ' The same formula written in steps. Example: Tuesday (3) in week 1 with Friday
                ' (6) of week 3 gives 4 + 7 + 6 = 17 days, the Friday two weeks ahead.
                multiplicadorNumSemana = semanaInformada - PrimeiraSemana 'como nao é ultima semana

                Dim semanasProximas As Double
                semanasProximas = multiplicadorNumSemana - 1
                Dim distanciaSemana As Double
                distanciaSemana = (7 - diaAtualNum)
                Dim distanciaSemanaFutura As Double
                distanciaSemanaFutura = (semanasProximas * 7)
                Dim adicioasDias As Double
                adicioasDias = distanciaSemana + distanciaSemanaFutura + numDiaPesquisa
                dataEncontrada = dataEncontrada.AddDays(adicioasDias)
                If IsDate(txtHorario.Text) = True Then
                    txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                End If
            End If


        ElseIf cmbSemana.Text = "Útima Semana" Then
            ' This branch is chosen by the exact text "Útima Semana". ultimaSemana is the month's
            ' total week count, so the last week is treated as week number ultimaSemana.
            semanaInformada = ultimaSemana 'Valor máximo pode ser por exemplo 5
            If PrimeiraSemana = ultimaSemana Then 'Se este mês só tem 3 semanas, 3 deve ser 3, ou seja tem que ser igual nao pode ser maior
                'sou a última semana do mês  então ele quer encontrar na última semana do mês
                If diaAtualNum > numDiaPesquisa Then
                    MsgBox("Dia da Semana Informada Inválida", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Text = ""
                    cmbDiaSemana.Focus()
                    Exit Sub
                Else
                    'Ele quer encontrar na última semana do mês
                    diferenca = numDiaPesquisa - diaAtualNum
                    dataEncontrada = dataEncontrada.AddDays(diferenca)

                    If IsDate(txtHorario.Text) = True Then
                        txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                    End If

                End If
            Else
                multiplicadorNumSemana = semanaInformada - PrimeiraSemana 'como nao é ultima semana

                Dim semanasProximas As Double
                semanasProximas = multiplicadorNumSemana - 1
                Dim distanciaSemana As Double
                distanciaSemana = (7 - diaAtualNum)
                Dim distanciaSemanaFutura As Double
                distanciaSemanaFutura = (semanasProximas * 7)
                Dim adicioasDias As Double
                adicioasDias = distanciaSemana + distanciaSemanaFutura + numDiaPesquisa

                dataEncontrada = dataEncontrada.AddDays(adicioasDias)


                Dim dataEncontrada3 As String = dataEncontrada.Month.ToString

                ' The last week can be partial, so the chosen weekday may fall after the month
                ' ends, for example Friday in a month that ends on a Tuesday. Such a date is shown
                ' in the message and rejected.
                If dataEncontrada3 <> dataEncontrada2 Then
                    MsgBox("Dia da Semana Informada Inválida, o dia Selecionado será " & dataEncontrada & " seleciona um dia deste mês", MsgBoxStyle.Critical, "Gw")
                    cmbDiaSemana.Text = ""
                    cmbDiaSemana.Focus()
                    Exit Sub
                Else
                    If IsDate(txtHorario.Text) = True Then
                        txtPrevDataHoraEnvio.Text = Format(dataEncontrada, "d") & " " & txtHorario.Text
                    End If
                End If


            End If

        End If

    End Sub


    ''' <summary>
    ''' Runs the calculation directly, without the combo handlers' check that both combos have text.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        CalculaDataEnvio()
    End Sub


    Private Sub cmbDiaSemana_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDiaSemana.SelectedIndexChanged
        ' The monthly calculation runs first, and for the weekly period the block below then
        ' overwrites the preview.
        If cmbSemana.Text <> "" And cmbDiaSemana.Text <> "" Then
            CalculaDataEnvio()
        End If

        If cmbPeriodo.Text = "Semanal" Then
            If IsDate(txtHorario.Text) = True Then

                Dim PrevEnvio As DateTime
                Dim numDia As Double
                If cmbDiaSemana.Text = "Domingo" Then numDia = 1
                If cmbDiaSemana.Text = "Segunda" Then numDia = 2
                If cmbDiaSemana.Text = "Terça" Then numDia = 3
                If cmbDiaSemana.Text = "Quarta" Then numDia = 4
                If cmbDiaSemana.Text = "Quinta" Then numDia = 5
                If cmbDiaSemana.Text = "Sexta" Then numDia = 6
                If cmbDiaSemana.Text = "Sábado" Then numDia = 7
                If cmbDiaSemana.Text <> "Domingo" And cmbDiaSemana.Text <> "Segunda" And cmbDiaSemana.Text <> "Terça" And cmbDiaSemana.Text <> "Quarta" And cmbDiaSemana.Text <> "Quinta" And cmbDiaSemana.Text <> "Sexta" And cmbDiaSemana.Text <> "Sábado" Then numDia = 0

                Dim hoje As Date = Date.Today
                Dim diaAtual As Double = hoje.DayOfWeek + 1
                Dim aux As Double

                Dim distanciadias As Double

                PrevEnvio = Now

                ' Weekly next occurrence: a weekday already past this week wraps to next week. For
                ' example, today Thursday (5) with Monday (2) chosen gives (7 - 5) + 2 = 4 days.
                ' An unrecognised day name (0) always takes this branch and lands on this week's
                ' Saturday.
                If numDia < diaAtual Then
                    'JÁ PASSONO QUAL NAO FAR0 MAIS NADA E APENAS AGENDAR AUTOMATICO
                    ' e  para a proxima semana
                    aux = 7 - diaAtual
                    distanciadias = aux + numDia

                    PrevEnvio = PrevEnvio.AddDays(distanciadias)
                Else
                    'Ou esta no mesmo dia da semana ou falta pouco
                    distanciadias = numDia - diaAtual

                    ' The same weekday gives 0 days, so today is kept and the time of day is not
                    ' compared.
                    PrevEnvio = PrevEnvio.AddDays(distanciadias)

                End If
                If IsDate(txtHorario.Text) = True Then
                    txtPrevDataHoraEnvio.Text = Format(PrevEnvio, "d") & " " & txtHorario.Text
                End If
            End If
        End If

    End Sub

    Private Sub cmbSemana_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSemana.SelectedIndexChanged
        If cmbSemana.Text <> "" And cmbDiaSemana.Text <> "" Then
            CalculaDataEnvio()
        End If
    End Sub

    Private Sub txtHorario_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHorario.LostFocus

        ' Runs only once the time mask is complete and a model name is filled in.
        If Me.txtHorario.MaskFull = True Then
            If Not txtModelo.Text = "" Then
                If IsDate(txtHorario.Text) = False Then
                    MsgBox("Horário de Envio Inválido, digite a hora correta!", MsgBoxStyle.Critical, "Gw")
                    txtHorario.Focus()
                    Exit Sub
                Else

                    If cmbSemana.Text <> "" And cmbDiaSemana.Text <> "" Then
                        CalculaDataEnvio()
                    End If


                    If cmbPeriodo.Text = "Diário" Then
                        ' Daily period: the task runs today only if its time is at least 15
                        ' minutes ahead of now, otherwise tomorrow.
                        Dim dataAtual As DateTime = DateTime.Now
                        Dim diaLimite As Date = dataAtual.Date
                        dataAtual = dataAtual.AddMinutes(15)
                        ' Set when now plus 15 minutes passes midnight. At 23:50, for example, the
                        ' threshold is 00:05, which would compare as early when taken as a time
                        ' alone, so this flag forces tomorrow.
                        Dim limiteVirouDia As Boolean = dataAtual.Date > diaLimite
                        ' Assigning the short-time string back to a DateTime keeps only the time
                        ' of day, as CDate does with txtHorario below, so the comparison is
                        ' between times alone.
                        dataAtual = FormatDateTime(dataAtual, DateFormat.ShortTime)

                        Dim dataTarefa As DateTime
                        dataTarefa = CDate(txtHorario.Text)
                        ' Example: at 10:00 the threshold is 10:15, so a 10:10 task moves to
                        ' tomorrow and a 10:20 task stays today.
                        If dataTarefa < dataAtual OrElse limiteVirouDia Then
                            Dim PrevEnvio As DateTime
                            PrevEnvio = Now
                            PrevEnvio = PrevEnvio.AddDays(1)
                            If IsDate(txtHorario.Text) = True Then
                                txtPrevDataHoraEnvio.Text = Format(PrevEnvio, "d") & " " & txtHorario.Text
                            End If
                        Else
                            Dim PrevEnvio As DateTime
                            PrevEnvio = Now
                            If IsDate(txtHorario.Text) = True Then
                                txtPrevDataHoraEnvio.Text = Format(PrevEnvio, "d") & " " & txtHorario.Text
                            End If
                        End If
                    End If

                    If cmbPeriodo.Text = "Data" Then
                        If Not txtData.Text = "" Then
                            If IsDate(txtData.Text) = True Then
                                ' Fixed-date period: the date text and the time text are joined as
                                ' typed.
                                txtPrevDataHoraEnvio.Text = txtData.Text & " " & txtHorario.Text
                            End If
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 loads the client's own provider settings, hides the balance and purchase controls
    ''' and shows lblAviso. Any other index loads the other configuration, shows those controls and
    ''' hides lblAviso. TipoEnvio records the choice as 0 or 1.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Dim radio As DevExpress.XtraEditors.RadioGroup = CType(sender, DevExpress.XtraEditors.RadioGroup)
        If radio.SelectedIndex = 0 Then
            buscaConfigProvedorCliente()
            txtSaldoEnvio.Visible = False
            lblSalvoEnvio.Visible = False
            btnComprar.Visible = False
            txtAtaSaldo.Visible = False
            lblAviso.Visible = True
            TipoEnvio = 0
        Else
            buscaConfigProvedorGW()
            txtSaldoEnvio.Visible = True
            lblSalvoEnvio.Visible = True
            btnComprar.Visible = True
            txtAtaSaldo.Visible = True
            lblAviso.Visible = False
            TipoEnvio = 1
        End If
    End Sub

    Sub buscaConfigProvedorCliente()
        ' Appending "" turns a Nothing Idloja into an empty string before it is escaped.
        Sql = "select * from gw_configuracao where idloja = '" & MySqlHelper.EscapeString(Idloja & "") & "'"
        Call RealizaConecaoMysql(Sql)
        ' With several rows the last one read wins, and with none the shared SMTP fields keep
        ' their previous values.
        If RsTabela.HasRows Then
            Do While RsTabela.Read = True
                StrSmtp = RsTabela("provedor_smtp")
                StrEmailSmtp = RsTabela("provedor_usuario")
                StrSenhaSmtp = RsTabela("provedor_senha")
                StrSmtpAutenticacao = RsTabela("provedor_autentica")
                StrSmtpPorta = RsTabela("provedor_porta")
                StrRemetenteEmail = RsTabela("provedor_usuario_aut")
                StrRemetenteNome = RsTabela("fantasia")
            Loop
        End If
        ' Closes the shared reader once the fields have been copied out of it.
        RsTabela.Close()
    End Sub

End Class
