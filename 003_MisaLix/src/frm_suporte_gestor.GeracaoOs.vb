' Drives a support manager form: it fills grids of pending service orders and pending attendances,
' looks up a technician or client by code, opens a shared search dialog, and validates and
' generates service orders of type AVULSA or VINCULADA. It also searches order history, prints the
' result and shows the button groups for the chosen tab. The form fields suporte and operadores
' are created fresh inside each method and set to Nothing on both the success and the error path,
' so no call relies on a value left by another. Filled labels carry state between calls: GeraOs
' accepts a technician or client only after ConsultaTecnico or ConsultaCliente has filled
' lblNomeTecnico or lblFantasia. OcultaCamposOsAvulsa and OcultaCamposProcura enable or show the
' same inputs that GeraOs and ConsultaOsHistorico check.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler.XtraSchedulerDebug
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports GwEnum.sistema_vendas

Partial Public Class frm_suporte_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Binds the pending service orders of store idloja to grdControlOsPendente, then fits the
    ''' column widths to the new data.
    ''' </summary>
    Public Sub CarregaOsPendente()
        Try

            suporte = New cls_sistema_suporte
            'seto o id da empresa que estou acessando 
            suporte.IdLojaCadastro = idloja
            grdControlOsPendente.DataSource() = suporte.CarregaOsPendente()
            'ajusta as colunas tela 
            grdViewOsPendente.BestFitColumns()

            ' The helper object is dropped right after binding, so the grid keeps only the
            ' returned data source.
            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as CarregaOsPendente, but it fills the pending attendance grid from
    ''' CarregaAtendimentoPendente.
    ''' </summary>
    Public Sub CarregaAtendimentoPendente()
        Try

            suporte = New cls_sistema_suporte
            'seto o id da empresa que estou acessando 
            suporte.IdLojaCadastro = idloja
            grdControlPendente.DataSource() = suporte.CarregaAtendimentoPendente()
            'ajusta as colunas tela 
            grdViewPendente.BestFitColumns()

            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")

        End Try
    End Sub

    ''' <summary>
    ''' Fills lblNomeTecnico with the operator's first name and surname when the code is numeric and
    ''' the lookup returns True. In every other case it blanks the label, which GeraOs then reads as
    ''' no technician chosen.
    ''' </summary>
    Public Sub ConsultaTecnico()
        Try

            'função para ver se é um numero 
            If IsNumeric(txtCodigoTecnico.Text) = True Then
                'instancioa a classe
                operadores = New cls_cadastro_operadores
                'id da loja 
                operadores.IdLojaCadastro = idloja
                'codigo do funcionario
                operadores.CodigoOperador = txtCodigoTecnico.Text
                ' função com retorno verdadeiro ou flaso   
                If operadores.CarregaInformacoesVeriavel() = True Then
                    ' Name and surname are joined with one space, so for example "Ana" and "Lima"
                    ' give "Ana Lima".
                    lblNomeTecnico.Text = operadores.NomeOperador & " " & operadores.Sobrenome
                Else
                    lblNomeTecnico.Text = ""
                End If
            Else
                lblNomeTecnico.Text = ""
            End If

            operadores = Nothing

        Catch ex As Exception

            operadores = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the shared search settings to operator registration called from SUPORTE_GESTOR before
    ''' the search form opens. The settings must be set first because the dialog is shown right
    ''' after them.
    ''' </summary>
    Public Sub AbreConsultaTecnico()
        Try
            'SETAR O SETOR E O NUMOBJ DO OBJETO 
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_OPERADOR
            'pega de onde vem a chamada da procura 
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.SUPORTE_GESTOR
            'verifica se ele está nulo 
            If IsNothing(form_procura_geral) = True Then
                'nova instancia 
                form_procura_geral = New frm_procura_geral_novo
            End If
            ' abra o pai q vai chamar o filho 
            form_procura_geral.ShowDialog()

            ' ShowDialog blocks until the search form closes, so this runs only after the search
            ' and gives focus back to this form.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            'foco no campo 
            txtCodigoTecnico.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a numeric client code and fills the trade name, company name and solicitant from
    ''' the client record. A non-numeric code or a failed lookup clears all three, leaving
    ''' lblFantasia empty so GeraOs rejects the client.
    ''' </summary>
    Public Sub ConsultaCliente()
        Try

            'função para ver se é um numero 
            If IsNumeric(txtCodigoCliente.Text) = True Then

                'instancioa a classe
                suporte = New cls_sistema_suporte

                'id da loja 
                suporte.IdLojaCadastro = idloja
                ' The store id goes on both the support object and its nested client object,
                ' because the lookup runs on the client object.
                suporte.Clientes.idLojaCadastro = idloja

                'codigo do cliente
                suporte.Clientes.Codigo = txtCodigoCliente.Text

                ' função com retorno verdadeiro ou flaso   
                If suporte.Clientes.CarregaInformacoesClientes(False) = True Then

                    lblFantasia.Text = suporte.Clientes.NomeFantasia
                    lblRazao.Text = suporte.Clientes.RazaoEmpresa
                    ' The client's contact name is put into the solicitant box as a default; it
                    ' stays editable, and GeraOs reads whatever text is there.
                    txtSolicitante.Text = suporte.Clientes.NomeContato


                Else
                    lblFantasia.Text = ""
                    lblRazao.Text = ""
                    txtSolicitante.Text = ""

                End If

                suporte = Nothing

            Else

                lblFantasia.Text = ""
                lblRazao.Text = ""
                txtSolicitante.Text = ""

            End If

        Catch ex As Exception

            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Works like AbreConsultaTecnico but sets client registration and the
    ''' SUPORTE_GESTOR_CODIGO_CLIENTE origin. It reuses the existing form_procura_geral instance
    ''' without creating one.
    ''' </summary>
    Public Sub AbreConsultaCliente()
        Try
            'SETAR O SETOR E O NUMOBJ DO OBJETO 
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
            'pega de onde vem a chamada da procura 
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.SUPORTE_GESTOR_CODIGO_CLIENTE
            ' abra o pai q vai chamar o filho 
            form_procura_geral.ShowDialog()

            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            'foco no campo 
            txtCodigoCliente.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Switches the inputs between the two order types. The quantity row is hidden first, so any
    ''' type other than AVULSA ends with it hidden.
    ''' </summary>
    Public Sub OcultaCamposOsAvulsa()
        Try

            'oculta o layout com a quantidade de os 
            lciQtdOs.Visibility = Utils.LayoutVisibility.Never

            ' verifica a opção escolhida 
            Select Case cboTipoOs.Text
                ' A free (AVULSA) order needs only a quantity and a technician. Client,
                ' occurrence, solicitant and forecast fields are disabled and cleared so no stale
                ' client data reaches GeraOs.
                Case "AVULSA"
                    'desabilita os campos 
                    dtpPrevisao.Enabled = False
                    txtHoraPrevisao.Enabled = False
                    'exibe o campo 
                    lciQtdOs.Visibility = Utils.LayoutVisibility.Always
                    'desabilita os campos de 
                    txtCodigoCliente.Enabled = False
                    txtOcorrencia.Enabled = False
                    txtSolicitante.Enabled = False
                    'limpa os compos que podem ter dados 
                    txtSolicitante.Text = ""
                    txtCodigoCliente.Text = ""
                    lblFantasia.Text = ""
                    lblRazao.Text = ""
                    txtSolicitante.Text = ""
                    txtOcorrencia.Text = ""
                ' Re-enables the linked-order fields but leaves their contents and the quantity
                ' box as they were; GeraOs sets QtdOsAvulsa to 0 for this type anyway.
                Case "VINCULADA"
                    'exibe o campo 
                    txtCodigoCliente.Enabled = True
                    txtOcorrencia.Enabled = True
                    txtSolicitante.Enabled = True
                    dtpPrevisao.Enabled = True
                    txtHoraPrevisao.Enabled = True
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the form for the selected type, gathers the titles of the marked training groups,
    ''' and asks for confirmation. It then fills a new support object, generates the order(s) and
    ''' prints them. Any failed check shows a message, focuses the field and leaves without creating
    ''' anything.
    ''' </summary>
    Public Sub GeraOs()
        Try
            Dim titulo As String = ""

            Select Case cboTipoOs.Text
                Case "AVULSA"
                    'obriga apreencher a qtd de os 
                    If IsNumeric(txtQtdOs.Text) = False Then
                        MsgBox("Necessário informar a quantidade de os!", vbCritical, "Gw")
                        txtQtdOs.Focus()
                        Exit Sub
                    End If
                    ' The IsNumeric check just above guarantees this text converts to a number for
                    ' the comparison, so "0" or "-3" are rejected here.
                    If txtQtdOs.Text <= 0 Then
                        MsgBox("Necessário informar a quantidade de os!", vbCritical, "Gw")
                        txtQtdOs.Focus()
                        Exit Sub
                    End If
                    'somente o técnico 
                    If (IsNumeric(txtCodigoTecnico.Text) = False) Or (lblNomeTecnico.Text = "") Then
                        MsgBox("Necessário informar o técnico!", vbCritical, "Gw")
                        txtCodigoTecnico.Focus()
                        Exit Sub
                    End If

                    'foca no campo do técnico 
                    txtCodigoTecnico.Focus()

                    'verifica qual foi o grupo 
                    With grdViewGrupoTreinamento

                        ' executa o rowcout que realmente retorna todos os registros, pois é baseado nas linhas         
                        Dim i As Integer
                        ' este for tem que verificar cada um dos registros 
                        ' por causa da seleção ent verifica todos 
                        For i = 0 To .RowCount - 1
                            'verifica se o grupo foi excluido ou não 
                            If (IsNothing(.GetRowCellValue(i, "excluido"))) = False Then
                                ' Only rows whose "excluido" cell reads "1" add their title. Null
                                ' cells are skipped before ToString is called. Titles are joined
                                ' with "|": marked rows "A" and "C" with "B" unmarked give "A|C".
                                If .GetRowCellValue(i, "excluido").ToString = "1" Then
                                    'adiciona a variavel que ira criar a suporte treinamento 
                                    If titulo = "" Then
                                        titulo = .GetRowCellValue(i, "titulo").ToString
                                    Else
                                        titulo = titulo & "|" & .GetRowCellValue(i, "titulo").ToString
                                    End If

                                End If
                            End If
                        Next


                    End With

                ' A linked order needs a valid forecast date, a looked-up technician and client, a
                ' solicitant, an occurrence and at least one marked group.
                Case "VINCULADA"
                    'verifica os dados da previsao 
                    If IsDate(dtpPrevisao.EditValue) = False Then
                        MsgBox("Data da previsão inválida!", vbCritical, "Gw")
                        dtpPrevisao.Focus()
                        Exit Sub
                    End If
                    ' verifica se a data é inferior a data dede hoje 
                    If CDate(dtpPrevisao.EditValue) < Date.Now.Date Then
                        MsgBox("Data da previsão inferior a data atual!", vbCritical, "Gw")
                        dtpPrevisao.Focus()
                        Exit Sub
                    End If
                    ' The label test makes sure the code was actually looked up: a typed numeric
                    ' code that ConsultaTecnico never found leaves the label empty and is
                    ' rejected.
                    If (IsNumeric(txtCodigoTecnico.Text) = False) Or (lblNomeTecnico.Text = "") Then
                        MsgBox("Necessário informar o técnico!", vbCritical, "Gw")
                        txtCodigoTecnico.Focus()
                        Exit Sub
                    End If
                    If (IsNumeric(txtCodigoCliente.Text) = False) Or (lblFantasia.Text = "") Then
                        MsgBox("Necessário informar o cliente!", vbCritical, "Gw")
                        txtCodigoCliente.Focus()
                        Exit Sub
                    End If
                    If txtSolicitante.Text = "" Then
                        MsgBox("Necessário informar o solicitante!", vbCritical, "Gw")
                        txtSolicitante.Focus()
                        Exit Sub
                    End If

                    'ocorrencia 
                    If txtOcorrencia.Text = "" Then
                        MsgBox("Necessário informar a ocorrência!", vbCritical, "Gw")
                        txtOcorrencia.Focus()
                        Exit Sub
                    End If

                    'foca no campo de ocorrencia 
                    txtOcorrencia.Focus()

                    'verifica qual foi o grupo 
                    With grdViewGrupoTreinamento

                        ' executa o rowcout que realmente retorna todos os registros, pois é baseado nas linhas         
                        Dim i As Integer
                        ' este for tem que verificar cada um dos registros 
                        ' por causa da seleção ent verifica todos 
                        For i = 0 To .RowCount - 1
                            'verifica se o grupo foi excluido ou não 
                            If (IsNothing(.GetRowCellValue(i, "excluido"))) = False Then
                                If .GetRowCellValue(i, "excluido").ToString = "1" Then
                                    'adiciona a variavel que ira criar a suporte treinamento 
                                    If titulo = "" Then
                                        titulo = .GetRowCellValue(i, "titulo").ToString
                                    Else
                                        titulo = titulo & "|" & .GetRowCellValue(i, "titulo").ToString
                                    End If

                                End If
                            End If
                        Next
                    End With

                    ' Unlike AVULSA, a linked order cannot go ahead with an empty title list.
                    If titulo = "" Then
                        MsgBox("Necessário seleciona algum grupo!", vbCritical, "Gw")
                        Exit Sub
                    End If

            End Select

            ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the
            ' generation.
            Dim resp = MsgBox("Você confirma a geração da os?", vbDefaultButton2 + MsgBoxStyle.YesNo, "Gw")

            If resp = vbNo Then
                Exit Sub
            End If

            ' Single quotes are removed from the occurrence, and the text box itself is updated,
            ' before the value is copied into the support object.
            txtOcorrencia.Text = Replace(txtOcorrencia.Text, "'", "")

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = idloja
            suporte.QtdOsAvulsa = IIf(IsNumeric(txtQtdOs.Text) = True, txtQtdOs.Text, 0)
            suporte.DataPrevisaoAgenda = dtpPrevisao.EditValue
            ' Only the hour and minute of the time editor are kept and seconds are zeroed:
            ' 14:05:37 becomes "14:5:00", which parses as 14:05:00. The same value is used for
            ' both the start and the forecast time.
            suporte.HoraInicioAtendimento = TimeSpan.Parse(CDate(txtHoraPrevisao.EditValue).Hour & ":" & CDate(txtHoraPrevisao.EditValue).Minute & ":00")
            suporte.HoraPrevisaoAgenda = TimeSpan.Parse(CDate(txtHoraPrevisao.EditValue).Hour & ":" & CDate(txtHoraPrevisao.EditValue).Minute & ":00")
            suporte.CodigoTecnico = txtCodigoTecnico.Text
            suporte.NomeTecnico = lblNomeTecnico.Text
            ' AVULSA orders have an empty client box after OcultaCamposOsAvulsa, so they are sent
            ' with client code 0.
            suporte.CodigoCliente = IIf(IsNumeric(txtCodigoCliente.Text) = True, txtCodigoCliente.Text, 0)
            suporte.Solicitante = txtSolicitante.Text
            suporte.Ocorrencia = txtOcorrencia.Text
            suporte.Titulo = titulo
            If cboTipoOs.Text = "AVULSA" Then
                suporte.TipoOs = SuporteTipoOs.AVULSA
            Else
                suporte.TipoOs = SuporteTipoOs.VINCULADA
                suporte.QtdOsAvulsa = 0
            End If
            suporte.GeraOrdemServico()

            ' A non-empty list of generated numbers is the only sign this code uses for success.
            ' Printing happens only then; otherwise it reports that the order was generated but
            ' its number could not be read.
            If suporte.NumerosOsGeradosImpressao <> "" Then
                suporte.ImprimeOrdemServido(False)
                MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
            Else
                MsgBox("Os Gerada porem não foi possível obter o numero da os!", vbCritical, "Gw")
            End If

            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the date range for the two date-based options and the criterion box for the text or
    ''' number options. It hides both for "Feeds Respondidos" and leaves the layout unchanged for
    ''' any other text.
    ''' </summary>
    Public Sub OcultaCamposProcura()
        Try

            'verifica a opção escolhida 
            Select Case cboOpcaoProcura.Text

                Case "Por Período", "Data Feed Back"
                    lciDataInicial.Visibility = Utils.LayoutVisibility.Always
                    lciDataFinal.Visibility = Utils.LayoutVisibility.Always
                    lciCriterioProcura.Visibility = Utils.LayoutVisibility.Never

                Case "Fantasia", "Razão", "NomeTénico", "Nº Os"
                    lciDataInicial.Visibility = Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = Utils.LayoutVisibility.Never
                    lciCriterioProcura.Visibility = Utils.LayoutVisibility.Always

                Case "Feeds Respondidos"
                    lciDataInicial.Visibility = Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = Utils.LayoutVisibility.Never
                    lciCriterioProcura.Visibility = Utils.LayoutVisibility.Never

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Checks only the inputs that the chosen search option uses, then binds the history grid. The
    ''' dates and the criterion are passed for every option, whether or not they were checked.
    ''' </summary>
    Public Sub ConsultaOsHistorico()
        Try

            ' verifica a opção escolhida 
            Select Case cboOpcaoProcura.Text
                Case "Por Período", "Data Feed Back"
                    If IsDate(dtpInicial.EditValue) = False Then
                        MsgBox("Data Inicial Inválida!", vbCritical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If

                    If IsDate(dtpFinal.EditValue) = False Then
                        MsgBox("Data final inválida!", vbCritical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If

                    'verifica se data inicial é maior que data final 
                    If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final!", vbCritical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If

                Case "Nº Os"
                    If IsNumeric(txtCriterio.Text) = False Then
                        MsgBox("Nº Os inválida!", vbCritical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    Else
                        ' IsNumeric has already passed, so the text converts for this test and
                        ' zero or negative order numbers are refused.
                        If txtCriterio.Text <= 0 Then
                            MsgBox("Nº Os inválida!", vbCritical, "Gw")
                            txtCriterio.Focus()
                            Exit Sub
                        End If

                    End If
                Case "Fantasia", "Razão", "NomeTénico"

                    If txtCriterio.Text = "" Then
                        MsgBox("Necessário informar o critério da procura!", vbCritical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If

                ' This option needs no input, so it goes straight to the query.
                Case "Feeds Respondidos"

            End Select

            suporte = New cls_sistema_suporte
            'seto o id da empresa que estou acessando 
            suporte.IdLojaCadastro = idloja
            grdControlOs.DataSource() = suporte.ConsultaOsHistorico(cboOpcaoProcura.Text, dtpInicial.EditValue, dtpFinal.EditValue, txtCriterio.Text)
            'ajusta as colunas tela 
            grdViewOs.BestFitColumns()

            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the history grid to the shared report layout titled "Pesquisa Os" only when the search
    ''' returned at least one row; an empty grid prints nothing.
    ''' </summary>
    Public Sub ImprimirPesquisa()
        Try

            If grdViewOs.RowCount > 0 Then
                ' chama a função de cima do layout para impressão 
                FormataImpressaoRelatorio(grdControlOs, "Pesquisa Os", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub


    ''' <summary>
    ''' Hides all five action groups, then shows the ones for the tab name passed in. The two
    ''' pending tabs and any unlisted name end with every group hidden.
    ''' </summary>
    Public Sub OcultaBotoes(tabSelecionada As String)
        Try
            grupoVerificaFeedBack.Visible = False
            grupoGeraOs.Visible = False
            grupoImprimirPesquisa.Visible = False
            grupoEnviarFeedBack.Visible = False
            grupoRemoverDaLista.Visible = False

            Select Case tabSelecionada
                Case "Atendimento Pendente", "Os Pendente"

                Case "Geração de Os"
                    grupoGeraOs.Visible = True
                ' The feedback tab is the only one that shows three groups: send, check and remove
                ' from list.
                Case "FeedBack"
                    grupoEnviarFeedBack.Visible = True
                    grupoVerificaFeedBack.Visible = True
                    grupoRemoverDaLista.Visible = True
                Case "Histórico"
                    grupoImprimirPesquisa.Visible = True
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

End Class
