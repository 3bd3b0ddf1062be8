' Runs the carrier registration screen: a grid lists the carriers of the current store, and a form
' edits one carrier. Selecting a grid row writes its id into lblid, and the TextChanged handler on
' lblid then loads that record into the form. lblid is therefore the shared state that ties the
' grid, the form, saving and deleting together. Each list, load, save or delete creates a fresh
' cls_transportadora_cadastro, sets IdLojaCadastro from Idloja, calls one method and drops the
' object. Load builds the grid columns before the first listing, and each successful save or
' delete reloads the grid and then clears the form.
Imports GwDllEstoque.cls_Principal
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid.PivotGridSerializer
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.Office.Crypto

Public Class frm_transportadora_cadastro
    ''' <summary>
    ''' Holds a cls_transportadora_cadastro only while one operation runs; each method creates a new
    ''' instance and sets the field back to Nothing on success and on failure, so no state carries
    ''' over between operations.
    ''' </summary>
    Dim transportador As cls_transportadora_cadastro

    ''' <summary>
    ''' Lives only for one postal-code lookup in ConsultaCep and is set back to Nothing afterward.
    ''' </summary>
    Dim utilitario As cls_utilitarios
#Region "Funçoes"
    ''' <summary>
    ''' Defines the grid columns one call per field, in display order, using the field names that
    ''' CarregaListagem's data source must supply. It must run before the first CarregaListagem so
    ''' the columns exist when data is bound.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            ' The id column is the only one with True as the third argument, Numeric formatting
            ' and a Count summary; the text columns that follow all use the Sum summary type.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, True, "id",
                                                DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True,
                                                False, "", True, Nothing, False, True, False, True, False, True,
                                                False, False, False, False, True, True, True, True,
                                                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                                "Código", DevExpress.Data.SummaryItemType.Count, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "fantasia",
                                                 DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                                 False, "", True, Nothing, True, False, False, False,
                                                 True, True, False, False, False, False, True, True, True, True,
                                                 DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                                 "Fantasia / Nome", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "razao",
                                              DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                              False, "", True, Nothing, True, False, False, False,
                                              True, True, False, False, False, False, True, True, True, True,
                                              DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                              "Razão Social / SobreNome", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "cnpj",
                                               DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                               False, "", True, Nothing, True, False, False, False,
                                               True, True, False, False, False, False, True, True, True, True,
                                               DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                               "Cnpj / Cpf", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "ie",
                                         DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                         False, "", True, Nothing, True, False, False, False,
                                         True, True, False, False, False, False, True, True, True, True,
                                         DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                         "Ie", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "cep",
                                        DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                        False, "", True, Nothing, True, False, False, False,
                                        True, True, False, False, False, False, True, True, True, True,
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                        "Cep", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "endereco",
                                        DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                        False, "", True, Nothing, True, False, False, False,
                                        True, True, False, False, False, False, True, True, True, True,
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                        "Endereço", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "numero",
                               DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                               False, "", True, Nothing, True, False, False, False,
                               True, True, False, False, False, False, True, True, True, True,
                               DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                               "Nº", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "complemento",
                               DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                               False, "", True, Nothing, True, False, False, False,
                               True, True, False, False, False, False, True, True, True, True,
                               DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                               "Complemento", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "bairro",
                             DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                             False, "", True, Nothing, True, False, False, False,
                             True, True, False, False, False, False, True, True, True, True,
                             DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                             "Bairro", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "cidade",
                        DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                        False, "", True, Nothing, True, False, False, False,
                        True, True, False, False, False, False, True, True, True, True,
                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                        "Cidade", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransportadora, grdControlTransportadora, False, "estado",
                                      DevExpress.Utils.FormatType.None, False, True, "", False, True, True,
                                      False, "", True, Nothing, True, False, False, False,
                                      True, True, False, False, False, False, True, True, True, True,
                                      DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                      "Estado", DevExpress.Data.SummaryItemType.Sum, False)

            ' Sizes every column to its content once all columns exist; CarregaListagem repeats
            ' this after each rebind because the data widths change.
            grdViewTransportadora.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the person-type combo with exactly two choices and preselects the first, so a new
    ''' record starts as a legal entity unless the user changes it.
    ''' </summary>
    Public Sub DadosPadroes()
        Try
            cmbEmpresa.Properties.Items.Clear()
            cmbEmpresa.Properties.Items.Add("JURIDICA")
            cmbEmpresa.Properties.Items.Add("FISICA")
            cmbEmpresa.Text = "JURIDICA"
            ' Shows the value of NomeFantasia in the header label.
            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to a blank new record. Clearing lblid raises its TextChanged, but
    ''' CarregaDadosForm ignores non-numeric text, so nothing is loaded. Unchecking chkisento raises
    ''' CheckedChanged, which enables the IE box again.
    ''' </summary>
    Public Sub NovoForm()
        Try
            lblid.Text = ""
            txtrazao.Text = ""
            txtfantasia.Text = ""
            txtcnpj.Text = ""
            txtie.Text = ""
            chkisento.Checked = False
            txtcep.Text = ""
            txtendereco.Text = ""
            txtnumero.Text = ""
            txtComplemento.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            txtEstado.Text = ""
            txtFixo.Text = ""
            txtCelular.Text = ""
            txtEmail.Text = ""
            txtSite.Text = ""
            txtContato.Text = ""
            txtAnotacao.Text = ""
            ' Puts focus on the first field so the user can start typing the next record.
            cmbEmpresa.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, showing a message and
    ''' usually focusing the bad field. Only after every check passes does it copy the form into a
    ''' new cls_transportadora_cadastro and persist it.
    ''' </summary>
    Public Sub GravarTransportadora()
        Try
            If txtrazao.Text = "" Then
                MsgBox("Necessário informar a razão/nome operação cancelada!", vbCritical + vbOKOnly, "Gw")
                txtrazao.Focus()
                Exit Sub
            End If
            If txtfantasia.Text = "" Then
                MsgBox("Necessário informar a fantasia/sobrenome operação cancelada!", vbCritical + vbOKOnly, "Gw")
                txtfantasia.Focus()
                Exit Sub
            End If
            If txtcnpj.Text = "" Then
                MsgBox("Necessário informar o cnpj/cpf operação cancelada!", vbCritical + vbOKOnly, "Gw")
                txtcnpj.Focus()
                Exit Sub
            End If
            ' Length picks the document type for the error text only; both branches call the same
            ' validator. Example: "12345678901" (11 characters) reports an invalid CPF, while a
            ' 14-digit value reports an invalid CNPJ.
            If Len(txtcnpj.Text) <= 11 Then
                If ValidacaoCPFCNPJ(txtcnpj.Text) = False Then
                    MsgBox("Cpf informado inválido!", vbCritical + vbOKOnly, "Gw")
                    Exit Sub
                End If
            Else
                If ValidacaoCPFCNPJ(txtcnpj.Text) = False Then
                    MsgBox("Cnpj inválido!", vbCritical + vbOKOnly, "Gw")
                    txtcnpj.Focus()
                    Exit Sub
                End If
            End If
            ' Number, city and state are required along with the street; the focus always goes to
            ' the street box whatever field is missing.
            If txtendereco.Text = "" Or txtnumero.Text = "" Or txtCidade.Text = "" Or txtEstado.Text = "" Then
                MsgBox("Necessário informar o endereço,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                txtendereco.Focus()
                Exit Sub
            End If
            ' The state registration is validated against txtEstado only when the carrier is not
            ' exempt and the text is numeric. An empty IE is not numeric, so it passes unchecked.
            If chkisento.Checked = False And IsNumeric(txtie.Text) Then
                If ValidaInscricaoEstadual(txtie.Text, txtEstado.Text) = False Then
                    MsgBox("Inscrição estadual inválida!", vbCritical + vbOKOnly, "Gw")
                    txtie.Focus()
                    Exit Sub
                End If
            End If

            Try
                transportador = New cls_transportadora_cadastro
                transportador.IdLojaCadastro = Idloja
                ' A numeric lblid means an existing record is being edited; otherwise zero is sent
                ' as the id.
                transportador.IdCadastro = IIf(IsNumeric(lblid.Text), lblid.Text, 0)
                transportador.Tipo = cmbEmpresa.Text
                transportador.Fantasia = txtfantasia.Text
                transportador.Razao = txtrazao.Text
                transportador.Cnpj = txtcnpj.Text
                transportador.Isento = chkisento.Checked
                transportador.Ie = txtie.Text
                transportador.Cep = txtcep.Text
                transportador.Endereco = txtendereco.Text
                transportador.Numero = txtnumero.Text
                transportador.Complemento = txtComplemento.Text
                transportador.Bairro = txtBairro.Text
                transportador.Cidade = txtCidade.Text
                transportador.Estado = txtEstado.Text
                transportador.Telefone = txtFixo.Text
                transportador.Celular = txtCelular.Text
                transportador.Email = txtEmail.Text
                transportador.Site = txtSite.Text
                transportador.Contato = txtContato.Text
                transportador.Anotacao = txtAnotacao.Text

                ' Errors from the save are caught by the inner Try and shown to the user as a
                ' message, while the outer Try only logs errors raised outside this block.
                transportador.GravarTransportadora()
                transportador = Nothing

                ' The listing is reloaded before the form is cleared, so the grid already shows
                ' the saved record when the form resets.
                CarregaListagem()
                NovoForm()
                MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Gw")
            Catch ex As Exception
                transportador = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the list returned for the current store (Idloja). The inner Try shows data
    ''' errors to the user; the outer Try logs anything else through GravaErroGeral.
    ''' </summary>
    Public Sub CarregaListagem()
        Try
            Try
                transportador = New cls_transportadora_cadastro

                transportador.IdLojaCadastro = Idloja
                grdControlTransportadora.DataSource = transportador.CarregaListagem
                grdViewTransportadora.BestFitColumns()

                transportador = Nothing
            Catch ex As Exception
                transportador = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the address only when the postal-code box holds exactly 8 characters; any other
    ''' length does nothing. The number and complement fields are never filled from the lookup.
    ''' </summary>
    Public Sub ConsultaCep()
        Try
            Try
                If Len(txtcep.Text) = 8 Then
                    utilitario = New cls_utilitarios
                    If utilitario.ConsultaCep(txtcep.Text) = True Then

                        ' Found values are stored uppercase and without accents, matching what the
                        ' form-level KeyPress handler forces for typed text. A failed lookup
                        ' leaves the address fields unchanged.
                        txtendereco.Text = UCase(RemoveAcentos(utilitario.Endereco))
                        txtBairro.Text = UCase(RemoveAcentos(utilitario.Bairro))
                        txtCidade.Text = UCase(RemoveAcentos(utilitario.Cidade))
                        txtEstado.Text = UCase(RemoveAcentos(utilitario.Estado))

                    End If
                    utilitario = Nothing
                End If
            Catch ex As Exception
                utilitario = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Needs a loaded record, shown by a numeric lblid. The confirmation makes the second button
    ''' (No) the default, so pressing Enter does not delete.
    ''' </summary>
    Public Sub ExcluiTransportadora()
        Try
            If Not IsNumeric(lblid.Text) Then
                MsgBox("Necessário selecionar a transportadora,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a exclusão desta transportadora?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                Try
                    transportador = New cls_transportadora_cadastro
                    transportador.IdLojaCadastro = Idloja
                    ' lblid is known to be numeric here, so the implicit conversion to the id
                    ' cannot fail on its format.
                    transportador.IdCadastro = lblid.Text

                    transportador.ExcluiTransportadora()
                    transportador = Nothing

                    ' Reloads the grid, then clears the form, so lblid no longer points to the
                    ' deleted id.
                    CarregaListagem()
                    NovoForm()
                    MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Gw")
                Catch ex As Exception

                    transportador = Nothing
                    MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")

                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the focused row's "id" into lblid. The lblid TextChanged handler then loads the full
    ''' record, so this method never fills the form itself. An empty grid or a missing focused row
    ''' leaves lblid unchanged.
    ''' </summary>
    Public Sub CarregaDadosSelecao()
        Try
            Dim rowTransportadora As DataRow

            If grdViewTransportadora.RowCount > 0 Then
                rowTransportadora = grdViewTransportadora.GetFocusedDataRow
                If Not IsNothing(rowTransportadora) Then
                    lblid.Text = rowTransportadora("id").ToString
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every lblid change. For a numeric id it loads the record from storage and copies
    ''' each property into its control. When CarregaVariaveis returns False, the controls keep their
    ''' previous values.
    ''' </summary>
    Public Sub CarregaDadosForm()
        Try
            If IsNumeric(lblid.Text) Then
                Try
                    transportador = New cls_transportadora_cadastro
                    transportador.IdLojaCadastro = Idloja
                    transportador.IdCadastro = lblid.Text

                    If transportador.CarregaVariaveis = True Then
                        cmbEmpresa.Text = transportador.Tipo
                        txtrazao.Text = transportador.Razao
                        txtfantasia.Text = transportador.Fantasia
                        txtcnpj.Text = transportador.Cnpj
                        ' The checkbox is set before the IE text because its CheckedChanged
                        ' handler clears txtie when exempt; setting it afterward would wipe the
                        ' loaded value.
                        chkisento.Checked = transportador.Isento
                        txtie.Text = transportador.Ie
                        txtcep.Text = transportador.Cep
                        txtendereco.Text = transportador.Endereco
                        txtnumero.Text = transportador.Numero
                        txtComplemento.Text = transportador.Complemento
                        txtBairro.Text = transportador.Bairro
                        txtCidade.Text = transportador.Cidade
                        txtEstado.Text = transportador.Estado
                        txtFixo.Text = transportador.Telefone
                        txtCelular.Text = transportador.Celular
                        txtEmail.Text = transportador.Email
                        txtSite.Text = transportador.Site
                        txtContato.Text = transportador.Contato
                        txtAnotacao.Text = transportador.Anotacao
                    End If
                    transportador = Nothing
                Catch ex As Exception
                    transportador = Nothing
                    MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the IE box in step with the exemption flag. Checking it disables the box and erases
    ''' its text, while unchecking it only re-enables the box and does not restore the old value.
    ''' </summary>
    Public Sub DesabilitaCampoIe()
        Try
            If chkisento.Checked = True Then
                txtie.Enabled = False
                txtie.Text = ""
            Else
                txtie.Enabled = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the grid to the report formatter titled "Transportadora", but only when the grid has
    ''' at least one row.
    ''' </summary>
    Public Sub ImprimeTransportadora()
        Try
            If grdViewTransportadora.RowCount > 0 Then
                FormataImpressaoRelatorio(grdControlTransportadora, "Transportadora", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "Formulario"

    ''' <summary>
    ''' Order matters: the combo options exist before NovoForm focuses the combo, the columns exist
    ''' before the first listing, and DesabilitaCampoIe runs last so the IE box matches the cleared
    ''' checkbox.
    ''' </summary>
    Private Sub frm_transportadora_cadastro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DadosPadroes()
        CriaEstruturaGrid()
        CarregaListagem()
        NovoForm()
        DesabilitaCampoIe()
    End Sub

    ''' <summary>
    ''' Turns every typed character on the form into uppercase and then strips its accent, so text
    ''' reaches the controls already normalized.
    ''' </summary>
    Private Sub frm_transportadora_cadastro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
        e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 new, F5 save, F8 delete, Esc close. They are ignored while the form
    ''' is disabled.
    ''' </summary>
    Private Sub frm_transportadora_cadastro_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then GravarTransportadora()
        If e.KeyCode = Keys.F8 Then ExcluiTransportadora()
        If e.KeyCode = Keys.Escape Then VoltaTela()

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarTransportadora()
    End Sub

    ''' <summary>
    ''' One handler serves the CNPJ/CPF, IE and postal-code boxes, passing each keystroke through
    ''' SomenteNumeros.
    ''' </summary>
    Private Sub txtcnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcnpj.KeyPress, txtie.KeyPress, txtcep.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' The postal-code lookup fires when the box loses focus, so the address fills in as the user
    ''' tabs onward.
    ''' </summary>
    Private Sub txtcep_LostFocus(sender As Object, e As EventArgs) Handles txtcep.LostFocus
        ConsultaCep()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluiTransportadora()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub grdControlTransportadora_Click(sender As Object, e As EventArgs) Handles grdControlTransportadora.Click
        CarregaDadosSelecao()
    End Sub

    ''' <summary>
    ''' Arrow keys move the grid focus without a click, so the selection is reloaded on Up and Down
    ''' as well.
    ''' </summary>
    Private Sub grdControlTransportadora_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTransportadora.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosSelecao()
        End If
    End Sub

    ''' <summary>
    ''' This handler is the only path from a grid selection to a filled form; anything that writes
    ''' lblid also reloads the record.
    ''' </summary>
    Private Sub lblid_TextChanged(sender As Object, e As EventArgs) Handles lblid.TextChanged
        CarregaDadosForm()
    End Sub

    ''' <summary>
    ''' Refreshes the IE box whenever the exemption flag changes, including changes made in code by
    ''' NovoForm and CarregaDadosForm.
    ''' </summary>
    Private Sub chkisento_CheckedChanged(sender As Object, e As EventArgs) Handles chkisento.CheckedChanged
        DesabilitaCampoIe()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimeTransportadora()
    End Sub

#End Region

End Class
