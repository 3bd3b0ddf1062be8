' Handles the feedback tab of the support manager form: it fills the feedback grid for the
' licensed store, saves edits to the occurrence and solution cells, sends feedback for rows ticked
' in the Excluido column, checks for finished feedback and removes entries with a reason. Each of
' these actions builds a fresh cls_sistema_suporte in the shared suporte field, sets
' IdLojaCadastro from mdlLicenca.Idloja, calls one method on it, releases it and then reloads the
' grid through CarregaGridFeed. The remaining handlers pass key presses, clicks and tab changes to
' form methods. They also show the rating image for the focused service order and colour feedback
' rows by their sent flag.
Partial Public Class frm_suporte_gestor
    Inherits DevExpress.XtraEditors.XtraForm

#Region "declarações das classes"

    ''' <summary>
    ''' Every method that uses this field creates its own instance and sets it back to Nothing when
    ''' done or on error, so it carries no values from one call to the next.
    ''' </summary>
    Private suporte As cls_sistema_suporte
    Private utilitarios As cls_utilitarios

#End Region


#Region "Funcoes deste modulo"
    ''' <summary>
    ''' Binds the grid to whatever CarregaGridFeed returns for the store and then sizes the columns
    ''' to their content; the other actions call it afterwards so the grid shows the stored state.
    ''' </summary>
    Public Sub CarregaGridFeed()
        Try
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdlLicenca.Idloja

            grdControlFeedBack.DataSource = suporte.CarregaGridFeed
            grdViewFeedBack.BestFitColumns()

            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs from CellValueChanged with the edited column's field name and new value, and saves the
    ''' row through GravaCelulaEditadaFeed. Ocorrencia and Solucao are both sent: the edited one
    ''' comes from valor with accents stripped, and the other is copied from the row as it stands.
    ''' </summary>
    Public Sub EditaCelulaGridFeed(ByVal coluna As String, ByVal valor As String)
        Try
            ' Excluido serves as the selection tick for sending, so a change to it is not saved.
            If coluna = "Excluido" Then
                Exit Sub
            End If

            ' With no focused data row there is nothing to save.
            Dim dr As DataRow = grdViewFeedBack.GetFocusedDataRow
            If IsNothing(dr) = True Then
                Exit Sub
            End If

            utilitarios = New cls_utilitarios
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdlLicenca.Idloja

            suporte.NumeroAtendimento = dr.Item("Numero Os").ToString
            suporte.CodigoCliente = dr.Item("Codigo").ToString

            ' For any other column, neither text is set before GravaCelulaEditadaFeed runs.
            Select Case coluna
                Case "Ocorrencia"
                    suporte.Ocorrencia = utilitarios.removeAcentos(valor)
                    suporte.Solucao = dr.Item("Solucao").ToString
                Case "Solucao"
                    suporte.Solucao = utilitarios.removeAcentos(valor)
                    suporte.Ocorrencia = dr.Item("Ocorrencia").ToString
            End Select

            suporte.GravaCelulaEditadaFeed()

            ' CarregaGridFeed reuses the shared suporte field and leaves it Nothing, so the save
            ' must happen first.
            CarregaGridFeed()

            suporte = Nothing
            grdViewFeedBack.BestFitColumns()
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends feedback for every row whose Excluido cell is "1". It first checks that at least one
    ''' row is ticked and asks for confirmation. It then disables the form, shows a progress bar and
    ''' calls EnviaFeedBack once for each ticked row.
    ''' </summary>
    Public Sub EnviarFeedBack()
        Try

            Dim os As String = ""
            If grdViewFeedBack.RowCount <= 0 Then Return

            ' Moving the focus to other rows ends editing of the current row, so a tick that was
            ' just made is in the row values before they are read.
            grdViewFeedBack.FocusedRowHandle = grdViewFeedBack.RowCount - 1
            grdViewFeedBack.FocusedRowHandle = 0

            ' The loop stops at the first ticked row; os only records that at least one exists.
            For i = 0 To grdViewFeedBack.RowCount - 1
                grdViewFeedBack.FocusedRowHandle = i
                If grdViewFeedBack.GetRowCellValue(i, "Excluido").ToString = "1" Then
                    os = "OK"
                    Exit For
                End If
            Next

            If os = "" Then
                MsgBox("Necessário selecionar pelo menos 1 os!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not send.
            If MsgBox("Você confirma o envio deste(s) feed Back?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Enabled = False
            suporte = New cls_sistema_suporte
            utilitarios = New cls_utilitarios

            utilitarios.BarraProgressoInicializa(Me)

            suporte.IdLojaCadastro = mdlLicenca.Idloja

            For i = 0 To grdViewFeedBack.RowCount - 1
                ' Progress advances for every grid row, ticked or not; with 4 rows the bar reads
                ' 1, 2, 3 and then 4 of 4.
                utilitarios.BarraProgressoEditaValor(grdViewFeedBack.RowCount, i + 1, "Enviando...")
                If grdViewFeedBack.GetRowCellValue(i, "Excluido") = "1" Then

                    ' The same suporte instance is reused, and only the order number and client
                    ' code change between calls.
                    suporte.NumeroAtendimento = grdViewFeedBack.GetRowCellValue(i, "Numero Os").ToString
                    suporte.CodigoCliente = grdViewFeedBack.GetRowCellValue(i, "Codigo").ToString
                    suporte.EnviaFeedBack()
                End If
            Next

            Me.Enabled = True
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing


            MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Gw")

            ' After success the form is focused again and the grid is reloaded to show the new
            ' sent flags.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            CarregaGridFeed()


        Catch ex As Exception
            Me.Enabled = True
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, runs VerificaFeedBack for the store behind a two-step progress bar,
    ''' and reports TotalFeedBacks. That value must be read before suporte is released.
    ''' </summary>
    Public Sub VerificaFeedBack()
        Try

            If MsgBox("Você confirma a verificação do feedBack?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                Me.Enabled = False

                utilitarios = New cls_utilitarios
                utilitarios.BarraProgressoInicializa(Me)
                ' The bar is fixed at step 1 of 2, so it shows half full while the single call
                ' runs.
                utilitarios.BarraProgressoEditaValor(2, 1, "Verificando Feed Back...")

                suporte = New cls_sistema_suporte
                suporte.IdLojaCadastro = mdlLicenca.Idloja
                suporte.VerificaFeedBack()

                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                MsgBox("Operação concluida com sucesso!" & ControlChars.Cr &
                       " Foram encontrados " & suporte.TotalFeedBacks & " feed backs finalizados!", MsgBoxStyle.Information, "GW")
                utilitarios = Nothing
                suporte = Nothing
                ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

                CarregaGridFeed()
            End If
        Catch ex As Exception
            Me.Enabled = True
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the focused service order's feed_texto and picks a rating image from feed_estrela.
    ''' </summary>
    Public Sub PreencheTextoFeedBack()
        Try
            Dim EstrelaAvaliacao As String
            Dim row As DataRow = grdViewOs.GetFocusedDataRow
            If IsNothing(row) = True Then
                Exit Sub
            End If
            txtFeedBack.Text = row.Item("feed_texto").ToString
            EstrelaAvaliacao = row.Item("feed_estrela")

            ' These are string comparisons, so they follow text order: "1.5" gives Ruim, "3" gives
            ' Bom, "5" gives Excelente, and an empty value or any other value clears the image.
            If EstrelaAvaliacao = "" Then
                pictureNivelAtendimento.Image = Nothing
            ElseIf EstrelaAvaliacao < "2.5" Then
                pictureNivelAtendimento.Image = My.Resources.Ruim
            ElseIf EstrelaAvaliacao >= "2.5" And EstrelaAvaliacao < "5" Then
                pictureNivelAtendimento.Image = My.Resources.Bom
            ElseIf EstrelaAvaliacao = "5" Then
                pictureNivelAtendimento.Image = My.Resources.Excelente
            Else
                pictureNivelAtendimento.Image = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a reason and, if one is given, removes the focused row's order through
    ''' RemoverFeedBackLista with that reason, then reloads the grid.
    ''' </summary>
    Public Sub RemoverFeedDaLista()
        Try
            Dim row As DataRow = grdViewFeedBack.GetFocusedDataRow
            Dim motivo As String = InputBox("Por favor insira o motivo da remoção para continuar!", "Gw")

            ' Cancelling the InputBox also returns an empty string, so a cancel stops here too.
            If motivo = "" Then
                MsgBox("Você precisa inserir o motivo da Remoção!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdlLicenca.Idloja
            suporte.NumeroAtendimento = row("numero_os")
            suporte.MotivoExclusao = motivo.ToString
            suporte.RemoverFeedBackLista()
            suporte = Nothing
            MsgBox("Registro Removido com Sucesso!", MsgBoxStyle.Information, "Gw")
            CarregaGridFeed()
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Clears the feedback text and rating image shown for a service order.
    ''' </summary>
    Public Sub LimparCampos()
        Try

            pictureNivelAtendimento.Image = Nothing
            txtFeedBack.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


#End Region

#Region "Eventos deste modulo"
    Private Sub frm_suporte_gestor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The close is always cancelled, and VoltaTela, which the back button also calls, runs
        ' instead.
        e.Cancel = True
        VoltaTela()
    End Sub

    Private Sub frm_suporte_gestor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFomLoad()
    End Sub

    Private Sub txtCodigoTecnico_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoTecnico.KeyDown
        ' F2 opens the technician lookup, and Enter moves on to the client code field.
        If e.KeyCode = Keys.F2 Then
            AbreConsultaTecnico()
        End If
        If e.KeyCode = Keys.Enter Then
            txtCodigoCliente.Focus()
        End If
    End Sub

    Private Sub txtCodigoTecnico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoTecnico.KeyPress
        ' The typed character is replaced by whatever SomenteNumeros returns for it.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoTecnico_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoTecnico.EditValueChanged
        ' Every change to the code runs ConsultaTecnico, not only leaving the field.
        ConsultaTecnico()
    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown

        ' F2 opens the client lookup, and Enter moves on to the requester field.
        If e.KeyCode = Keys.F2 Then
            AbreConsultaCliente()
        End If

        If e.KeyCode = Keys.Enter Then
            txtSolicitante.Focus()
        End If

    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress

        e.KeyChar = SomenteNumeros(e)

    End Sub

    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged

        ConsultaCliente()

    End Sub

    Private Sub cboTipoOs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoOs.SelectedIndexChanged
        OcultaCamposOsAvulsa()
    End Sub

    Private Sub txtQtdOs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdOs.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnGeraOs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraOs.ItemClick
        GeraOs()
    End Sub

    Private Sub btnConsultaOs_Click(sender As Object, e As EventArgs) Handles btnConsultaOs.Click
        ConsultaOsHistorico()
    End Sub

    Private Sub cboOpcaoProcura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoProcura.SelectedIndexChanged
        OcultaCamposProcura()
    End Sub

    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaOsHistorico()
        End If
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaOsHistorico()
        End If
    End Sub

    Private Sub btnImprimirPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirPesquisa.ItemClick
        ImprimirPesquisa()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub abaGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles abaGeral.SelectedPageChanged
        ' OcultaBotoes receives the selected tab's caption text, not its index or name.
        OcultaBotoes(e.Page.Text)
    End Sub

    Private Sub grdViewFeedBack_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewFeedBack.CellValueChanged
        ' Every cell edit in the feedback grid goes through here, including ticks in Excluido,
        ' which EditaCelulaGridFeed ignores.
        EditaCelulaGridFeed(e.Column.FieldName, e.Value)
    End Sub

    Private Sub btnEnviarFeedBack_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviarFeedBack.ItemClick
        EnviarFeedBack()
    End Sub

    Private Sub btnVerificaFeedBack_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerificaFeedBack.ItemClick
        VerificaFeedBack()
    End Sub

    Private Sub grdViewOs_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewOs.RowClick
        ' A row click, a plain click on the grid and the arrow keys all refresh the feedback
        ' preview.
        PreencheTextoFeedBack()
    End Sub

    Private Sub btnRemoverLista_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemoverLista.ItemClick
        RemoverFeedDaLista()
    End Sub

    Private Sub grdControlOs_Click(sender As Object, e As EventArgs) Handles grdControlOs.Click
        PreencheTextoFeedBack()
    End Sub

    Private Sub grdControlOs_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOs.KeyUp
        ' Arrow keys move the focus without a click, so the text and image are refreshed here as
        ' well.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            PreencheTextoFeedBack()
        End If
    End Sub

    ''' <summary>
    ''' Colours each data row by feed_enviado: 1 gives white text on green, 0 gives white text on
    ''' dark red, and any other value keeps the default look.
    ''' </summary>
    Private Sub grdViewFeedBack_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewFeedBack.RowCellStyle

        Try
            If grdViewFeedBack.RowCount <= 0 Then Exit Sub
            ' Negative handles belong to group or special rows, which have no feed_enviado value.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            ' The text is converted to Double; a value that cannot be converted throws, and the
            ' empty Catch leaves the cell unstyled.
            Dim Rowenviado As Double = grdViewFeedBack.GetRowCellValue(e.RowHandle, "feed_enviado").ToString
            If Rowenviado = 1 Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.Black
            End If

            ' This later block overrides the black foreground set just above, so sent rows end up
            ' with white text.
            If Rowenviado = 1 Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
            End If

            If Rowenviado = 0 Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception

        End Try


    End Sub


#End Region

End Class
