''' <summary>
''' Validates a series and a note number typed by the operator, then stores them with a shortened
''' reason in the shared ConfiguracaoSistema.DadosEmissor object and closes the form. It also
''' records number ranges (series, first and last number) through cls_modelo2NotaFiscal and lists
''' the ranges already saved in a grid. On load the grid columns are built first, then the saved
''' ranges are bound, and finally the series and number fields are prefilled from GeraNumeroNota.
''' Data-layer exceptions are caught by inner Try blocks and shown in a message box. Any other error
''' reaches an outer Try that logs it through GravaErroGeral.
''' </summary>
Public Class frm_contingenciaSat
    ''' <summary>
    ''' Only holds an instance for the length of one operation; each method creates a new one and
    ''' sets it back to Nothing on both success and failure.
    ''' </summary>
    Private talao As cls_modelo2NotaFiscal
    ''' <summary>
    ''' Checks the series first and then the note number, and focuses the first field that fails.
    ''' Nothing is written to the configuration until every check passes.
    ''' </summary>
    Public Sub ConfirmaNotaFiscal()
        Try
            If Not IsNumeric(txtNumeroSerie.Text) Then
                MsgBox("Necessário informar o numero da série da nota fiscal!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroSerie.Focus()
                Exit Sub
            End If
            If CDbl(txtNumeroSerie.Text) <= 0 Then
                MsgBox("Numero de série inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroSerie.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNumeroNota.Text) Then
                MsgBox("Necessário informar o numero da nota fiscal!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroNota.Focus()
                Exit Sub
            End If
            If CDbl(txtNumeroNota.Text) <= 0 Then
                MsgBox("Numero da nota fiscal inválida!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroNota.Focus()
                Exit Sub
            End If
            ' These values are kept in the shared configuration object, so they are still
            ' available after the form has closed.
            ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2 = CDbl(txtNumeroSerie.Text)
            ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2 = CDbl(txtNumeroNota.Text)
            ' Accents are removed before the cut, and Mid keeps at most the first 99 characters; a
            ' 150-character reason is stored as characters 1 to 99.
            ConfiguracaoSistema.DadosEmissor.NotaModelo2Motivo = (Mid(RemoveAcentos(txtMotivo.Text), 1, 99))
            ' Closing happens only after all three assignments, so a partial save cannot reach the
            ' configuration through this path.
            VoltaTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub VoltaTela()
        Me.Close()

    End Sub
    Public Sub CriaEstruturaGrid()
        Try
            'serie, inicio, final, data, operador
            CriaColunaGridGeral(grdViewTalao, grdControlTalao, True, "serie", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", False, True, 0, True, True, "Série", DevExpress.Data.SummaryItemType.Count)
            CriaColunaGridGeral(grdViewTalao, grdControlTalao, False, "inicio", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, False, 0, False, True, "Inicio", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTalao, grdControlTalao, False, "final", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, False, 0, False, True, "Final", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTalao, grdControlTalao, False, "datahora", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, False, 0, False, True, "Data Hora", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewTalao, grdControlTalao, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, False, 0, False, True, "Operador", DevExpress.Data.SummaryItemType.Sum)
            grdViewTalao.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The store is chosen by the global Idloja, converted with CDbl. A failure in the data layer
    ''' is shown to the operator rather than logged.
    ''' </summary>
    Public Sub CarregaTaloesCadastrados()
        Try
            Try
                talao = New cls_modelo2NotaFiscal
                talao.IdlojaCadastro = CDbl(Idloja)
                ' Replaces the whole data source, so calling this again after a save refreshes the
                ' list.
                grdControlTalao.DataSource = talao.CarregaTaloesCadastrados
                grdViewTalao.BestFitColumns()
                talao = Nothing
            Catch ex As Exception
                talao = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each of the three fields is checked in the same two steps, numeric first and then positive,
    ''' before the ranges are compared.
    ''' </summary>
    Public Sub GravaTalao()
        Try
            If Not IsNumeric(txtSerieTalao.Text) Then
                MsgBox("Necessário informar a série do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtSerieTalao.Focus()
                Exit Sub
            End If
            If CDbl(txtSerieTalao.Text) <= 0 Then
                MsgBox("Necessário informar a série do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtSerieTalao.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNumeroInicialTalao.Text) Then
                MsgBox("Necessário informar o numero inicial do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroInicialTalao.Focus()
                Exit Sub
            End If
            If CDbl(txtNumeroInicialTalao.Text) <= 0 Then
                MsgBox("Necessário informar o numero inicial do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroInicialTalao.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNumeroFinalTalao.Text) Then
                MsgBox("Necessário informar o numero final do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroFinalTalao.Focus()
                Exit Sub
            End If
            If CDbl(txtNumeroFinalTalao.Text) <= 0 Then
                MsgBox("Necessário informar o numero final do talão!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroFinalTalao.Focus()
                Exit Sub
            End If
            ' Equal values are allowed, so a range of 100 to 100 covers a single number; 200 to
            ' 100 is rejected.
            If CDbl(txtNumeroInicialTalao.Text) > CDbl(txtNumeroFinalTalao.Text) Then
                MsgBox("Numero inicial do talão superior ao numero final,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtNumeroInicialTalao.Focus()
                Exit Sub
            End If
            Try
                talao = New cls_modelo2NotaFiscal
                talao.IdlojaCadastro = CDbl(Idloja)
                talao.Serie = CDbl(txtSerieTalao.Text)
                talao.Inicio = CDbl(txtNumeroInicialTalao.Text)
                talao.Final = CDbl(txtNumeroFinalTalao.Text)
                ' If this throws, the catch below leaves the typed values in place so the operator
                ' can correct them, and the grid is not reloaded.
                talao.GravaTalao()
                talao = Nothing
                ' The grid is reloaded before the success message so the new range is already
                ' listed when the message appears.
                CarregaTaloesCadastrados()
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                NovoLancamentoTalao()
            Catch ex As Exception
                talao = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub NovoLancamentoTalao()
        Try
            txtSerieTalao.Text = ""
            txtNumeroInicialTalao.Text = ""
            txtNumeroFinalTalao.Text = ""
            txtSerieTalao.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the note fields and then asks the data layer for a suggested next number. If
    ''' GeraNumeroNota returns False, both fields stay blank.
    ''' </summary>
    Public Sub NovoForm()
        Try
            txtNumeroSerie.Text = ""
            txtNumeroNota.Text = ""
            txtMotivo.Text = ""

            Try
                talao = New cls_modelo2NotaFiscal
                talao.IdlojaCadastro = CDbl(Idloja)
                If talao.GeraNumeroNota Then
                    ' After a successful GeraNumeroNota, Serie and Inicio carry the suggested
                    ' series and number rather than a range.
                    txtNumeroSerie.Text = CStr(talao.Serie)
                    txtNumeroNota.Text = CStr(talao.Inicio)
                End If
                talao = Nothing
            Catch ex As Exception
                talao = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
            txtNumeroSerie.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: columns must exist before data is bound, and the ranges are loaded before the
    ''' suggestion is requested.
    ''' </summary>
    Private Sub frm_contingenciaSat_Load(sender As Object, e As EventArgs) Handles Me.Load
        CriaEstruturaGrid()
        CarregaTaloesCadastrados()
        NovoForm()
    End Sub

    Private Sub frm_contingenciaSat_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ignores keys while the form is disabled, so F9 or Escape cannot confirm or close during
        ' that time.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F9 Then
            ConfirmaNotaFiscal()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all five number fields; txtMotivo is left out so the reason accepts free
    ''' text.
    ''' </summary>
    Private Sub txtNumeroSerie_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroSerie.KeyPress, txtNumeroNota.KeyPress, txtSerieTalao.KeyPress,
                                                                                         txtNumeroInicialTalao.KeyPress, txtNumeroFinalTalao.KeyPress
        e.KeyChar = CChar(SomenteNumeros(e))
    End Sub


    Private Sub txtMotivo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMotivo.KeyDown
        ' Enter in the reason field confirms the note, the same as F9 and the buttons.
        If e.KeyCode = Keys.Enter Then
            ConfirmaNotaFiscal()

        End If
    End Sub


    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnBaixaConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixaConta.ItemClick
        ConfirmaNotaFiscal()
    End Sub

    Private Sub btnGravaTalao_Click(sender As Object, e As EventArgs) Handles btnGravaTalao.Click
        GravaTalao()
    End Sub

    ''' <summary>
    ''' Enter in the last range field saves the range, so the range can be entered without the
    ''' mouse.
    ''' </summary>
    Private Sub txtNumeroFinalTalao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroFinalTalao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaTalao()
        End If
    End Sub

    ''' <summary>
    ''' Every confirm path (F9, Enter in the reason, btnBaixaConta and this button) goes through the
    ''' same validation in ConfirmaNotaFiscal.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ConfirmaNotaFiscal()
    End Sub
End Class
