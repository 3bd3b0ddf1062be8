' Code-behind for the supplier form: it loads the searchable supplier grid and the
' deleted-supplier history grid, validates and saves a supplier with its optional contact, deletes
' a supplier with its contacts, and prints either grid. The methods share the cadastroFornecedor
' object: each caller sets properties on it (search filter, store id, every field value, code)
' before reading a list or calling Gravar/Excluir on it. Gravar is the central path, which
' GravaContato reuses with VindodoContato = True. Gravar, Novo and Excluir end by reloading the
' grids. Every method catches its own errors and passes Err.Number/Err.Description to
' GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds the supplier list from scratch: the grid is unbound, a SQL fragment is built from
    ''' the search box and combo, and the list is rebound. complementoPesquisa is reset to "" on
    ''' each call so an empty search box drops the previous filter.
    ''' </summary>
    Private Sub CarregaInformacoesGridFornecedores()
        Try
            grdControlFornecedores.DataSource = Nothing


            cadastroFornecedor.complementoPesquisa = ""


            If txtPalavraPesquisa.Text <> "" Then
                ' Doubles backslashes and single quotes so the term fits inside the single-quoted
                ' LIKE literal, e.g. D'AVILA becomes D''AVILA and the razão filter reads " and
                ' razao LIKE '%D''AVILA%'".
                Dim termoPesquisa As String = txtPalavraPesquisa.Text.Replace("\", "\\").Replace("'", "''")
                ' The combo text picks the column. Any text not listed here leaves
                ' complementoPesquisa empty, so the full list loads unfiltered.
                Select Case cboOpcao.Text
                    Case "FANTASIA"
                        cadastroFornecedor.complementoPesquisa = " and fantasia LIKE '%" & termoPesquisa & "%'"
                    Case "RAZÃO SOCIAL"
                        cadastroFornecedor.complementoPesquisa = " and razao LIKE '%" & termoPesquisa & "%'"
                    Case "CONTATO"
                        ' Contact search matches suppliers whose codigo is the codigo_setor of a
                        ' non-deleted contact of the current store (Idloja) in the 'Cadastro
                        ' Fornecedores' sector whose name contains the term.
                        cadastroFornecedor.complementoPesquisa = " and codigo in (select codigo_setor from gw_contatos_gerais where excluido = 0 and idloja = '" & Idloja & "' and descricao_setor = 'Cadastro Fornecedores' and nome_contato like '%" & termoPesquisa & "%')"
                    Case "CNPJ"
                        cadastroFornecedor.complementoPesquisa = " and cnpj LIKE '%" & termoPesquisa & "%'"
                    Case "IM"
                        cadastroFornecedor.complementoPesquisa = " and inscricao_municipal LIKE '%" & termoPesquisa & "%'"
                    Case "IE"
                        cadastroFornecedor.complementoPesquisa = " and ie LIKE '%" & termoPesquisa & "%'"
                    Case "EMAIL"
                        cadastroFornecedor.complementoPesquisa = " and email_empresa LIKE '%" & termoPesquisa & "%'"
                    Case "ENDEREÇO"
                        cadastroFornecedor.complementoPesquisa = " and endereco LIKE '%" & termoPesquisa & "%'"
                    Case "CIDADE"
                        cadastroFornecedor.complementoPesquisa = " and cidade LIKE '%" & termoPesquisa & "%'"
                    Case "ESTADO"
                        cadastroFornecedor.complementoPesquisa = " and estado LIKE '%" & termoPesquisa & "%'"
                    Case "BAIRRO"
                        cadastroFornecedor.complementoPesquisa = " and bairro LIKE '%" & termoPesquisa & "%'"
                    Case "TELEFONE"
                        cadastroFornecedor.complementoPesquisa = " and telefone_empresa LIKE '%" & termoPesquisa & "%'"
                    Case "RAMO ATIVIDADE"
                        cadastroFornecedor.complementoPesquisa = " and ramo LIKE '%" & termoPesquisa & "%'"
                End Select
            End If

            ' The filter lives on the same object, so it must be assigned before this property is
            ' read.
            grdControlFornecedores.DataSource = cadastroFornecedor.CarregaInformacoesListaDadosFornecedores
            ' Columns are sized to content first, and auto width is then turned off so those
            ' widths stay and the grid scrolls sideways instead of squeezing columns.
            grdViewFornecedores.BestFitColumns()

            grdViewFornecedores.OptionsView.ColumnAutoWidth = False
            grdViewFornecedores.OptionsView.RowAutoHeight = True

            ' The form is re-enabled only when loading reaches this point; on an exception Enabled
            ' is left as it was.
            Me.Enabled = True

        Catch ex As Exception
            ' The error is read from the Err object, which VB fills when the exception is caught,
            ' rather than from ex.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
    Private Sub CarregaInformacoesGridHistorico()
        Try
            grdControlHistorico.DataSource = Nothing

            ' The history query reads IdLojaCadastro, so the store id is set on every load.
            cadastroFornecedor.IdLojaCadastro = Idloja

            grdControlHistorico.DataSource = cadastroFornecedor.CarregaInformacoesHistorico
            grdViewHistorico.BestFitColumns()

            grdViewHistorico.OptionsView.RowAutoHeight = True
            grdViewHistorico.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always

            ' The auto-filter row lets the user filter deleted records on screen without
            ' reloading.
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True 'MOSTRAR LINHA DE PESQUISA NO TOPO DO GRID

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the form, copies every field into cadastroFornecedor, saves, then refreshes.
    ''' VindodoContato = True (from GravaContato) also requires contact name and type, skips the
    ''' success/continue prompts and leaves focus on the contact name. GravacaoOK starts True; the
    ''' name checks, ConsultaUtilizacaoCodigoCNPJ and the CNPJ check set it False before leaving.
    ''' </summary>
    Public Sub Gravar(ByVal VindodoContato As Boolean)


        Try

            GravacaoOK = True

            Dim dt As New Data.DataTable

            ' Names are uppercased, stripped of accents and trimmed, and the result is written
            ' back to the text boxes. A name of only spaces therefore becomes "" and fails the
            ' next check.
            txtNome.Text = Trim(RemoveAcentos(UCase(txtNome.Text)))
            txtSobreNomeRazaoSocial.Text = Trim(RemoveAcentos(UCase(txtSobreNomeRazaoSocial.Text)))

            If txtNome.Text = "" Then
                MsgBox("Informe o Nome/ Fantasia. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                tabControlFornecedor.SelectedTabPage = tabDadosFornecedor
                txtNome.Focus()
                GravacaoOK = False
                Exit Sub
            End If

            If txtSobreNomeRazaoSocial.Text = "" Then
                MsgBox("Informe o Sobre Nome/ Razão Social. Operação Cancelada", MsgBoxStyle.Critical, "Gw")
                tabControlFornecedor.SelectedTabPage = tabDadosFornecedor
                txtSobreNomeRazaoSocial.Focus()
                GravacaoOK = False
                Exit Sub
            End If

            If txtInscricaoEstadual.Text <> "" And cboEstado.Text <> "" Then
            End If

            ' The email is lowercased only for validation; the stored value keeps the typed case.
            ' An invalid email is cleared before the message.
            If txtEmail.Text <> "" Then
                If ValidaEmail(LCase(txtEmail.Text)) Then
                Else
                    txtEmail.Text = ""
                    txtEmail.Focus()
                    MsgBox("Email informado invalido", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If

            If VindodoContato = True Then
                If txtNomeContato.Text = "" Then
                    MsgBox("Favor informar o nome do contato.", MsgBoxStyle.Critical, "Gw")
                    txtNomeContato.Focus()
                    Exit Sub
                End If

                If cboTipoContato.Text = "" Then
                    MsgBox("Favor informar o tipo do contato.", MsgBoxStyle.Critical, "Gw")
                    cboTipoContato.Focus()
                    Exit Sub
                End If
            End If

            ' DDD and phone are required whenever a contact type is chosen, even on a plain
            ' supplier save.
            If cboTipoContato.Text <> "" And txtDDContato.Text = "" Then
                MsgBox("Favor informar o DDD do contato.", MsgBoxStyle.Critical, "Gw")
                txtDDContato.Select()
                Exit Sub
            End If

            If cboTipoContato.Text <> "" And txtTelefoneContato.Text = "" Then
                MsgBox("Favor informar o telefone do contato.", MsgBoxStyle.Critical, "Gw")
                txtTelefoneContato.Focus()
                Exit Sub
            End If

            If txtEmailContato.Text <> "" Then
                If ValidaEmail(LCase(txtEmailContato.Text)) Then
                Else
                    txtEmailContato.Text = ""
                    txtEmailContato.Focus()
                    MsgBox("Email informado inválido", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If

            ' ConsultaUtilizacaoCodigoCNPJ reports through GravacaoOK; saving stops when it comes
            ' back False.
            ConsultaUtilizacaoCodigoCNPJ(VindodoContato)
            If GravacaoOK = False Then Exit Sub

            ' Only text longer than 14 characters is checked as a CNPJ. A masked CNPJ has 18
            ' characters and is validated; a masked CPF has exactly 14 and skips this check.
            If txtCPFCNPJ.Text.Length > 14 Then
                If ValidaCNPJ(txtCPFCNPJ.Text) = False Then
                    MsgBox("CNPJ informada esta incorreta.", MsgBoxStyle.Critical, "Gw")
                    txtCPFCNPJ.Focus()
                    GravacaoOK = False
                    Exit Sub
                End If
            End If

            cadastroFornecedor.CodigoFornecedor = txtCodigo.Text
            cadastroFornecedor.Tipo = cboTipo.Text
            cadastroFornecedor.Nome = txtNome.Text
            cadastroFornecedor.RazaoSocial = txtSobreNomeRazaoSocial.Text
            cadastroFornecedor.DDD = txtDDD.Text
            cadastroFornecedor.Telefone = txtTelefone.Text
            cadastroFornecedor.RamoAtividade = cboRamoAtividade.Text
            cadastroFornecedor.Site = txtSite.Text
            cadastroFornecedor.Email = txtEmail.Text
            ' The checkbox is stored as 1 or 0.
            cadastroFornecedor.Desabilitado = IIf(chkDesabilitado.Checked, 1, 0)
            cadastroFornecedor.CEP = txtCEP.Text
            cadastroFornecedor.Endereco = txtEndereco.Text
            cadastroFornecedor.Numero = txtNumero.Text
            cadastroFornecedor.Complemento = txtComplemento.Text
            cadastroFornecedor.Referencia = txtReferencia.Text
            cadastroFornecedor.Bairro = txtBairro.Text
            cadastroFornecedor.Cidade = txtCidade.Text
            cadastroFornecedor.Estado = cboEstado.Text
            cadastroFornecedor.CnpjCpf = txtCPFCNPJ.Text
            ' Only the first character of the indicator combo is stored, e.g. "9 - ..." gives "9".
            cadastroFornecedor.IndicadorIE = Mid(cboIndicadorIE.Text, 1, 1)
            cadastroFornecedor.InscricaoEstadual = txtInscricaoEstadual.Text
            cadastroFornecedor.InscricaoMunicipal = txtInscricaoMunicipal.Text
            cadastroFornecedor.NomeContato = txtNomeContato.Text
            cadastroFornecedor.idContato = txtIdContato.Text
            cadastroFornecedor.TipoContato = cboTipoContato.Text
            cadastroFornecedor.DDDContato = txtDDContato.Text
            cadastroFornecedor.TelefoneContato = txtTelefoneContato.Text
            cadastroFornecedor.ramalContato = txtRamalContato.Text
            cadastroFornecedor.EmailContato = txtEmailContato.Text
            cadastroFornecedor.redeSocial = txtRedeSocialContato.Text
            cadastroFornecedor.Plano1Despesas = txtPlano1Despesas.Text
            cadastroFornecedor.Plano2Despesas = txtPlano2Despesas.Text
            cadastroFornecedor.Plano3Despesas = txtPlano3Despesas.Text
            cadastroFornecedor.Plano4Despesas = txtPlano4Despesas.Text
            cadastroFornecedor.Plano1Receitas = txtPlano1Receitas.Text
            cadastroFornecedor.Plano2Receitas = txtPlano2Receitas.Text
            cadastroFornecedor.Plano3Receitas = txtPlano3Receitas.Text
            cadastroFornecedor.Plano4Receitas = txtPlano4Receitas.Text
            ' Empty numeric boxes become 0; any other text is passed on unchanged for the property
            ' to convert.
            cadastroFornecedor.DiasPagamento = IIf(txtDiasPagamento.Text = "", 0, txtDiasPagamento.Text)
            cadastroFornecedor.PrazoEntrega = IIf(txtPrazoEntrega.Text = "", 0, txtPrazoEntrega.Text)
            cadastroFornecedor.ValorMinimoEntrega = IIf(txtValorMinimoEntrega.Text = "", 0, txtValorMinimoEntrega.Text)
            cadastroFornecedor.Observacao = txtObservacao.Text
            cadastroFornecedor.InscricaoEstadualSubsTributaria = txtInscricaoEstadualSubsTributaria.Text
            cadastroFornecedor.DataAbertura = txtDataAbertura.Text
            cadastroFornecedor.AtividadeEconomicaPrincipal = txtAtividadeEconomicaPrincipal.Text
            cadastroFornecedor.CodigoAtividadeSecundaria = txtCodigoAtividadeSecundaria.Text
            cadastroFornecedor.CodigoNaturezaJuridica = txtCodigoNaturezaJuridica.Text
            cadastroFornecedor.efr = txtefr.Text
            cadastroFornecedor.SituacaoCadastral = txtSituacaoCadastral.Text
            cadastroFornecedor.DataSituacaoCadastral = txtDataSituacaoCadastral.Text
            cadastroFornecedor.MotivoSituacaoCadastral = txtMotivoSituacaoCadastral.Text
            cadastroFornecedor.SituacaoEspecial = txtSituacaoEspecial.Text
            cadastroFornecedor.DataSituacaoEspecial = txtDataSituacaoEspecial.Text
            cadastroFornecedor.CodigoMunicipio = txtCodigoMunicipio.Text
            cadastroFornecedor.CodigoBanco = txtCodigoBanco.Text
            ' The bank name comes from the label next to the bank code, not from a text box.
            cadastroFornecedor.NomeBanco = lblNomeBanco.Text

            ' Gravar returns the supplier code and it is written back, so a new record gets its
            ' code and the contact grid below loads by it.
            txtCodigo.Text = cadastroFornecedor.Gravar()

            ' On a standalone save the success message appears only when a code came back. The
            ' prompt defaults to No: Yes clears everything through Novo; No keeps the supplier on
            ' screen, clears the contact inputs and reloads its contacts.
            If VindodoContato = False Then
                If txtCodigo.Text <> "" Then
                    MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
                End If

                If MsgBox("Deseja gravar mais fornecedores ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                    Novo()
                Else
                    LimparContato()
                    CarregaInformacoesGridContato(txtCodigo.Text, "Cadastro Fornecedores")
                End If

            Else
                ' After a contact save the same supplier stays open and its contact list is
                ' reloaded, ready for the next contact.
                LimparContato()
                CarregaInformacoesGridContato(txtCodigo.Text, "Cadastro Fornecedores")
                txtNomeContato.Focus()
            End If


            ' The supplier list is reloaded with the current search after every completed save.
            CarregaInformacoesGridFornecedores()

            GravacaoOK = True

        Catch ex As Exception
            ' One message is matched by exact text and shown to the user; every other error is
            ' logged. Any change to that message's wording must be matched here.
            If ex.Message = "Não foi possível encontrar o código do Fornecedor na função de gravação do Fornecedor!" Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Else
                GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Checks the contact inputs up front, then delegates to Gravar(True). That call repeats the
    ''' contact checks and also validates and saves the whole supplier along with the contact.
    ''' </summary>
    Public Sub GravaContato()
        Try

            If txtNomeContato.Text = "" Then
                MsgBox("Favor informar o nome do contato.", MsgBoxStyle.Critical, "Gw")
                txtNomeContato.Focus()
                Exit Sub
            End If

            If cboTipoContato.Text = "" Then
                MsgBox("Favor informar o tipo do contato.", MsgBoxStyle.Critical, "Gw")
                cboTipoContato.Focus()
                Exit Sub
            End If

            If cboTipoContato.Text <> "" And txtDDContato.Text = "" Then
                MsgBox("Favor informar o DDD do contato.", MsgBoxStyle.Critical, "Gw")
                txtDDContato.Select()
                Exit Sub
            End If

            If cboTipoContato.Text <> "" And txtTelefoneContato.Text = "" Then
                MsgBox("Favor informar o telefone do contato.", MsgBoxStyle.Critical, "Gw")
                txtTelefoneContato.Focus()
                Exit Sub
            End If

            If cboTipoContato.Text = "" And txtEmailContato.Text = "" Then
                MsgBox("Favor informar o E-Mail do contato.", MsgBoxStyle.Critical, "Gw")
                txtEmailContato.Focus()
                Exit Sub
            End If


            ' Gravar handles its own exceptions, so errors from the save are logged there rather
            ' than here.
            Gravar(True)

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form for a new supplier. Fields and contact inputs are cleared before the combos
    ''' and both grids reload, and the view then returns to the data tab with focus on the type
    ''' combo.
    ''' </summary>
    Public Sub Novo()

        Try
            LimparCampos()
            LimparContato()
            CarregaCombos()
            CarregaInformacoesGridFornecedores()
            CarregaInformacoesGridHistorico()

            tabControlFornecedor.SelectedTabPage = tabDadosFornecedor

            cboTipo.Select()

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
    Private Sub Excluir()
        Try
            ' A blank or non-numeric code means no saved supplier is loaded, so nothing is
            ' deleted.
            If IsNumeric(txtCodigo.Text) = False Then
                MsgBox("Informar um código valído para ser excluido", MsgBoxStyle.Critical, "Gw")
                txtNome.Focus()
                Exit Sub
            End If

            ' The confirmation defaults to No, so pressing Enter does not delete.
            If MsgBox("Deseja realmente excluir o fornecedor.: " & txtCodigo.Text & " " & txtNome.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                cadastroFornecedor.CodigoFornecedor = txtCodigo.Text
                ' The contact owner id is the same supplier code, converted to Double, so the
                ' supplier and its contacts are removed together.
                cadastroContato.IdSetorCadastro = CDbl(txtCodigo.Text)
                cadastroFornecedor.Excluir()
                cadastroContato.Excluir()
                LimparCampos()
                CarregaInformacoesGridFornecedores()
                CarregaInformacoesGridHistorico()
                MsgBox("Operação Realizada com Sucesso", MsgBoxStyle.Information, "Gw")
                ' Novo clears the fields again and reloads both grids, leaving the form ready for
                ' a new entry.
                Novo()
            End If

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Aba selects the grid: "Histórico/ Excluídos" prints deleted suppliers; any other value
    ''' prints the supplier list.
    ''' </summary>
    Private Sub Imprimir(ByVal Aba As String)
        Try
            If Aba = "Histórico/ Excluídos" Then
                ' An empty history grid prints nothing.
                If grdViewHistorico.RowCount <= 0 Then Exit Sub

                grdViewHistorico.OptionsPrint.ExpandAllGroups = True
                grdViewHistorico.OptionsPrint.PrintDetails = True
                grdViewHistorico.OptionsPrint.UsePrintStyles = True
                ' Group and footer bands print bold on white.
                grdViewHistorico.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewHistorico.AppearancePrint.GroupFooter.Font = New Font(grdViewHistorico.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.Font = New Font(grdViewHistorico.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewHistorico.AppearancePrint.FooterPanel.BackColor = Color.White

                ' The title marks the records as deleted and the subtitle carries the current date
                ' and time.
                FormataImpressaoRelatorio(grdControlHistorico, "Fornecedores (Excluído)", "Data Impressão:" & Date.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            Else

                ' Reloads the list, then changes the on-screen grid for printing: it hides the
                ' "Excluir" column, groups by the third column (index 2) and expands. Every change
                ' is undone after printing; skipping any undo would leave the working grid hidden,
                ' grouped or expanded.
                CarregaInformacoesGridFornecedores()
                grdViewFornecedores.Columns("Excluir").Visible = False
                grdViewFornecedores.OptionsPrint.ExpandAllGroups = True
                grdViewFornecedores.OptionsPrint.ExpandAllGroups = False
                grdViewFornecedores.OptionsPrint.PrintDetails = True
                grdViewFornecedores.OptionsPrint.UsePrintStyles = True

                grdViewFornecedores.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewFornecedores.AppearancePrint.GroupFooter.Font = New Font(grdViewFornecedores.AppearancePrint.GroupFooter.Font, FontStyle.Bold)

                grdViewFornecedores.AppearancePrint.FooterPanel.Font = New Font(grdViewFornecedores.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewFornecedores.AppearancePrint.FooterPanel.BackColor = Color.White

                grdViewFornecedores.Columns(2).GroupIndex = 0

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ' UTILIZAR ESSA CARGA PARA DEIXAR O RELATORIO MAIS LIMPO
                '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ExpandirGridFornecedor()
                FormataImpressaoRelatorio(grdControlFornecedores, "Fornecedores", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                ' Collapses, ungroups and restores the regular font on column 2 and the "Excluir"
                ' column, in reverse of the print setup.
                ContrairGridFornecedor()
                grdViewFornecedores.ClearGrouping()
                grdViewFornecedores.Columns(2).AppearanceCell.Font = New Font(grdViewFornecedores.Columns(2).AppearanceCell.Font, FontStyle.Regular)
                grdViewFornecedores.Columns("Excluir").Visible = True
            End If

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
End Class
