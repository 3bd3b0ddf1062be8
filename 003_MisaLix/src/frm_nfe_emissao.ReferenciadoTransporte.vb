' Drives the search-field layout, the entry of documents referenced by the invoice being built,
' and the freight and carrier fields of the NF-e emission form. The document-type combo decides
' which inputs are shown. GravaDocReferencia checks those inputs for the chosen type, fills the
' shared Nfe object's DocumentoReferenciado, saves it and reloads the grid through
' CarregaDocumentoReferenciado. ExcluiDocumentoReferenciado removes the focused grid row the same
' way. The form-level Nfe and transportadora fields are created when needed and set back to
' Nothing after saves, deletes and lookups and in their error handlers. Search dialogs are steered
' by writing sector and form identifiers into ConfiguracaoSistema.SetorProcura before ShowDialog.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports ACBrNFeLib
Imports System.Management


Imports DevExpress.XtraSplashScreen
Imports ACBrNFeLib.DFeUtil
Imports MisaLix.classes

Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Starts from a default layout in which the date range is hidden and the criterion box is
    ''' visible with its plain caption, and each case then overrides only what differs. This means
    ''' switching from a date option back to a text option restores the criterion box. An option not
    ''' listed keeps the default.
    ''' </summary>
    Public Sub HabilitaCamposProcura()
        Try

            lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The caption is reset on every call because the combined date-and-client option below
            ' rewrites it.
            lciCriterioProcura.Text = "Critério de Procura"

            ' Text-based options keep the default layout, while the three pure date options swap
            ' the criterion box for the start and end date pair.
            Select Case cmbOpcaoProcura.Text

                Case "Nº Série"

                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Nome Fantasia"

                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Razão Social"
                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Nº Orçamento"

                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Consultor"


                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Operador Financeiro"

                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case "Data Operação"

                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


                Case "Data Competência"


                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Case "Data Faturado"

                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Case "Cpf/Cnpj"

                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' This is the only option that shows both the date range and the criterion box.
                ' Its caption advertises F2, which ProcuraClienteOrcamento answers by opening the
                ' client search for this same option.
                Case "Data Competência e Cliente"

                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterioProcura.Text = "Critério de Procura (F2= Procura Cliente)"



            End Select

        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' Opens the general search dialog on the client register only when the combined
    ''' date-and-client option is selected; for any other option the call does nothing. Both
    ''' SetorProcura values are written before the modal dialog opens.
    ''' </summary>
    Public Sub ProcuraClienteOrcamento()

        Try


            If cmbOpcaoProcura.Text = "Data Competência e Cliente" Then

                ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
                ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_EMISSAO_ORCAMENTO

                frm_procura_geral_novo.ShowDialog()

                ' Focus returns to the criterion box once the modal dialog closes.
                txtCriterioProcura.Focus()


            End If


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub


    ''' <summary>
    ''' Deletes the referenced document behind the focused grid row, keyed by that row's id column,
    ''' then reloads the grid. An empty grid, or no focused data row, leaves everything untouched.
    ''' </summary>
    Public Sub ExcluiDocumentoReferenciado()

        Dim selectedRow As DataRow
        Try
            If grdViewReferenciado.RowCount > 0 Then

                selectedRow = grdViewReferenciado.GetFocusedDataRow

                If (Not IsNothing(selectedRow)) Then

                    ' An existing Nfe is reused; otherwise one is created just to reach
                    ' DocumentoReferenciado. It is cleared afterwards on both success and failure.
                    If IsNothing(Nfe) Then
                        Nfe = New cls_nfe
                    End If


                    Try


                        Nfe.DocumentoReferenciado.IdLancamento = selectedRow("id").ToString

                        Nfe.DocumentoReferenciado.ExcluiDocumentoReferenciado()

                        Nfe = Nothing

                        ' Reloading after the delete keeps the grid in step with what was stored.
                        CarregaDocumentoReferenciado()


                    Catch ex As Exception
                        Nfe = Nothing

                        ' Errors from the delete are shown to the user and end the method, so they
                        ' never reach the outer GravaErroGeral logging.
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub


                    End Try



                End If
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try


    End Sub



    ''' <summary>
    ''' Saves one referenced document against the current control number. The control number label
    ''' must be numeric and above zero: for example "" fails IsNumeric and "0" fails the second
    ''' check, and both stop with a message before any Nfe object is touched. The document-type
    ''' combo then selects which inputs are validated and copied.
    ''' </summary>
    Public Sub GravaDocReferencia()

        Dim TipoDocumento As String

        Try


            If Not IsNumeric(lblNumeroControle.Text) Then
                MsgBox("Necessário informar o(s) produto(s), operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If
            ' CDec only runs after IsNumeric has passed, so text such as "abc" never reaches the
            ' conversion.
            If CDec(lblNumeroControle.Text) <= 0 Then
                MsgBox("Necessário informar o(s) produto(s), operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            Try


                If IsNothing(Nfe) Then
                    Nfe = New cls_nfe
                End If

                TipoDocumento = cmbTipoDocumento.Text

                ' A type matched by no case sets no model or fields, and the save below still runs
                ' with only the store id and control number filled.
                Select Case TipoDocumento

                    Case "NFE"

                        Nfe.DocumentoReferenciado.ModeloRefenciado = DocumentoReferenciado.NFe


                        ' The access key must be non-empty and exactly 44 characters long. Only
                        ' its length is checked here, not whether it holds digits.
                        If txtChaveReferenciado.Text = "" Then

                            Nfe = Nothing
                            MsgBox("Necessário informar a chave,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        ElseIf Not Len(txtChaveReferenciado.Text) = 44 Then
                            Nfe = Nothing
                            MsgBox("Chave informada inválida,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        Else

                            Nfe.DocumentoReferenciado.ChaveAcesso = txtChaveReferenciado.Text

                        End If

                    Case "ECF"

                        Nfe.DocumentoReferenciado.ModeloRefenciado = DocumentoReferenciado.ECF

                        ' ECF checks run in order and stop at the first failure: the order number
                        ' must be numeric with at most 3 characters, then the counter numeric with
                        ' at most 6. For example, order "12" with counter "1234567" fails only on
                        ' the last check. The order number is stored as SerieDoc and the counter
                        ' as NumeroDocumento.
                        If Not IsNumeric(txtNumeroOrdem.Text) Then

                            Nfe = Nothing
                            MsgBox("Nº da ordem do ECF inválido!", vbCritical, "Gw")
                            Exit Sub

                        ElseIf Len(txtNumeroOrdem.Text) > 3 Then
                            Nfe = Nothing
                            MsgBox("Nº da ordem do ECF inválido, máximo 3 digitos!", vbCritical, "Gw")
                            Exit Sub
                        ElseIf Not IsNumeric(txtNumeroContador.Text) Then
                            Nfe = Nothing
                            MsgBox("Nº da ordem inválida!", vbCritical, "Gw")
                            Exit Sub
                        ElseIf Len(txtNumeroContador.Text) > 6 Then
                            Nfe = Nothing
                            MsgBox("Nº do contador inválido, máximo 6 digitos!", vbCritical, "Gw")
                            Exit Sub
                        Else
                            Nfe.DocumentoReferenciado.SerieDoc = txtNumeroOrdem.Text
                            Nfe.DocumentoReferenciado.NumeroDocumento = txtNumeroContador.Text

                        End If

                    ' SAT follows the same key rules as NFE but records the model as NFCe.
                    Case "SAT"

                        Nfe.DocumentoReferenciado.ModeloRefenciado = DocumentoReferenciado.NFCe

                        If txtChaveReferenciado.Text = "" Then

                            Nfe = Nothing
                            MsgBox("Necessário informar a chave,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        ElseIf Not Len(txtChaveReferenciado.Text) = 44 Then
                            Nfe = Nothing
                            MsgBox("Chave informada inválida,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        Else

                            Nfe.DocumentoReferenciado.ChaveAcesso = txtChaveReferenciado.Text

                        End If


                    Case "MODELO 1/1A"

                        Nfe.DocumentoReferenciado.ModeloRefenciado = DocumentoReferenciado.Modelo1A

                        ' Modelo 1/1A also needs the year-month text, which is checked only for
                        ' emptiness; the series allows up to 3 characters and the document number
                        ' up to 9. The empty year-month exit leaves Nfe assigned, and the
                        ' IsNothing test above reuses it on the next call.
                        If txtAnoMesReferenciado.Text = "" Then

                            MsgBox("Necessário informar o Ano e Mês da emissão do documento,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        ElseIf Not IsNumeric(txtNumeroOrdem.Text) Then

                            Nfe = Nothing
                            MsgBox("Nº da série inválido!", vbCritical, "Gw")
                            Exit Sub

                        ElseIf Len(txtNumeroOrdem.Text) > 3 Then
                            Nfe = Nothing
                            MsgBox("Nº da série inválido, máximo 3 digitos!", vbCritical, "Gw")
                            Exit Sub
                        ElseIf Not IsNumeric(txtNumeroContador.Text) Then
                            Nfe = Nothing
                            MsgBox("Nº do documento inválido!", vbCritical, "Gw")
                            Exit Sub
                        ElseIf Len(txtNumeroContador.Text) > 9 Then
                            Nfe = Nothing
                            MsgBox("Nº do documento inválido, máximo 9 digitos!", vbCritical, "Gw")
                            Exit Sub

                        Else


                            Nfe.DocumentoReferenciado.SerieDoc = txtNumeroOrdem.Text
                            Nfe.DocumentoReferenciado.NumeroDocumento = txtNumeroContador.Text

                            Nfe.DocumentoReferenciado.Modelo1AAnoMes = txtAnoMesReferenciado.Text
                        End If

                End Select


                ' The store id and control number are set for every type just before the save.
                ' CDbl here relies on the numeric check made at the top of the method.
                Nfe.DocumentoReferenciado.IdLojaCadastro = Idloja
                Nfe.DocumentoReferenciado.NumeroControle = CDbl(lblNumeroControle.Text)

                Nfe.DocumentoReferenciado.GravaDocumento()

                Nfe = Nothing


                ' After saving, the grid is reloaded and all four inputs are cleared, so the next
                ' entry starts blank whichever type was used.
                CarregaDocumentoReferenciado()


                txtChaveReferenciado.Text = ""
                txtAnoMesReferenciado.Text = ""
                txtNumeroOrdem.Text = ""
                txtNumeroContador.Text = ""


                ' Focus goes to the first input of the current type, and MODELO 1/1A moves focus
                ' nowhere.
                Select Case cmbTipoDocumento.Text

                    Case "NFE"

                        txtChaveReferenciado.Focus()

                    Case "ECF"

                        txtNumeroOrdem.Focus()

                    Case "SAT"

                        txtChaveReferenciado.Focus()

                    Case "MODELO 1/1A"

                End Select


            Catch ex As Exception
                Nfe = Nothing

                ' Any exception inside the inner block, including one from GravaDocumento, is
                ' shown to the user and ends the method, so only errors outside that block reach
                ' GravaErroGeral.
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub

            End Try


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub


    ''' <summary>
    ''' The referenced-document group is made visible before the finalidade is examined. The only
    ''' case with a statement sets it visible again, so the group ends visible for every finalidade
    ''' value.
    ''' </summary>
    Public Sub OcultaDocumentoReferenciado()
        Try

            grupoReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Select Case cmbFinalidade.Text

                Case "NORMAL"

                Case "COMPLEMENTAR"

                Case "AJUSTE"

                Case "DEVOLUÇÃO/RETORNO"

                    grupoReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the search to issued NF-e with the referenced-document form identifier, opens the
    ''' general search dialog modally, then returns focus to the key box.
    ''' </summary>
    Public Sub ConsultaChaveNFe()
        Try

            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_DOCUMENTO_REFERENCIADO
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.NFE
            formProcuraGeral.ShowDialog()
            txtChaveReferenciado.Focus()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides all four referenced-input layout items first, then shows only the ones the current
    ''' document type uses and sets their captions; an unknown type leaves all four hidden. The two
    ''' numeric items are shared between ECF (order number and COO) and Modelo 1/1A (series and
    ''' document number), which is why their captions are rewritten in each case. GravaDocReferencia
    ''' reads the same text boxes for both types.
    ''' </summary>
    Public Sub OcultaCamposReferenciado()
        Try

            lycAnoMesReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lycTextoNumeroOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lycTextoNumeroOrcdem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lycChaveReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


            Select Case cmbTipoDocumento.Text

                Case "NFE"

                    lycChaveReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycChaveReferenciado.Text = "Chave de acesso da NF-e referenciada"

                Case "ECF"
                    lycTextoNumeroOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycTextoNumeroOrcdem.Text = "Número de ordem sequencial do ECF"
                    lycTextoNumeroOrcdem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycTextoNumeroOperacao.Text = "Número do Contador de Ordem de Operação - COO"


                Case "SAT"

                    lycChaveReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycChaveReferenciado.Text = "Chave de acesso Sat"

                Case "MODELO 1/1A"

                    lycAnoMesReferenciado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycTextoNumeroOperacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycTextoNumeroOperacao.Text = "Número do Documento Fiscal"
                    lycTextoNumeroOrcdem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lycTextoNumeroOrcdem.Text = "Série do Documento Fiscal"


            End Select

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The three paying options, 0, 1 and 2, enable the carrier and volume fields without touching
    ''' their contents. Option 9 clears them first and then disables them, so no earlier carrier
    ''' data stays behind. Any other text, including an empty selection, leaves the fields as they
    ''' were.
    ''' </summary>
    Public Sub DesabilitaCamposFrete()
        Try

            Select Case cmbFrete.Text
                Case "0=Por conta do emitente", "1=Por conta do destinatário/remetente", "2=Por conta de terceiros"
                    txtCodigoTransportadora.Enabled = True
                    txtRazaoTransportadora.Enabled = True
                    txtFantasiaTransportadora.Enabled = True
                    txtQtdVolumes.Enabled = True
                    txtEspecieVolumes.Enabled = True
                    txtMarcaVolumes.Enabled = True
                    txtNumeracaoVolumes.Enabled = True
                    txtPesoBruto.Enabled = True
                    txtPesoLiquido.Enabled = True

                Case "9=Sem frete"

                    txtCodigoTransportadora.Text = ""
                    txtRazaoTransportadora.Text = ""
                    txtFantasiaTransportadora.Text = ""
                    txtQtdVolumes.Text = ""
                    txtEspecieVolumes.Text = ""
                    txtMarcaVolumes.Text = ""
                    txtNumeracaoVolumes.Text = ""
                    txtPesoBruto.Text = ""
                    txtPesoLiquido.Text = ""

                    txtCodigoTransportadora.Enabled = False
                    txtRazaoTransportadora.Enabled = False
                    txtFantasiaTransportadora.Enabled = False
                    txtQtdVolumes.Enabled = False
                    txtEspecieVolumes.Enabled = False
                    txtMarcaVolumes.Enabled = False
                    txtNumeracaoVolumes.Enabled = False
                    txtPesoBruto.Enabled = False
                    txtPesoLiquido.Enabled = False

            End Select


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub


    ''' <summary>
    ''' Looks up the carrier by the typed code for the current store and fills the razão and
    ''' fantasia boxes. A non-numeric code, or a code for which CarregaVariaveis returns False,
    ''' clears both boxes. On an exception the message is shown and the boxes keep their previous
    ''' text.
    ''' </summary>
    Public Sub ConsultaTransportadora()

        Try

            If IsNumeric(txtCodigoTransportadora.Text) Then


                Try


                    ' A new cls_transportadora_cadastro is created for each lookup and released
                    ' afterwards, in the error handler as well.
                    transportadora = New cls_transportadora_cadastro

                    transportadora.IdLojaCadastro = Idloja
                    transportadora.IdCadastro = txtCodigoTransportadora.Text


                    If transportadora.CarregaVariaveis Then

                        txtRazaoTransportadora.Text = transportadora.Razao
                        txtFantasiaTransportadora.Text = transportadora.Fantasia

                    Else
                        txtRazaoTransportadora.Text = ""
                        txtFantasiaTransportadora.Text = ""


                    End If

                    transportadora = Nothing


                Catch ex As Exception
                    transportadora = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")


                End Try

            Else

                txtRazaoTransportadora.Text = ""
                txtFantasiaTransportadora.Text = ""

            End If


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub



End Class
