' Holds the mail-merge form's actions for saved filter groups, client export, label printing, the
' image library and email models. Each action reads form controls, puts a new cls_cadastro_cliente
' in the shared field clientes, passes values through its MalaDireta member, then sets clientes
' back to Nothing and reloads the affected grid. Actions on a grid use its focused row and return
' silently when the grid is empty or no row is focused. Long actions disable the form and
' re-enable it on both the success and Catch paths, and errors end in a message box without being
' rethrown. AbrirImagem must run before GravaImagemProvedor because it fills
' caminhoImagemProvedor, which the save requires and clears afterwards.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb

Partial Public Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Saves every filter control under the name in txtNomeGrupo. The name is the only required
    ''' field, and Trim makes a name of spaces count as blank.
    ''' </summary>
    Sub GravaGrupoFiltro()
        Try
            If Trim(txtNomeGrupo.Text) = "" Then
                MsgBox("Necessário informar o nome do grupo,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNomeGrupo.Focus()
                Exit Sub
            End If

            ' A new instance per call keeps values from an earlier action out of this save, and
            ' clientes is cleared again right after the save.
            clientes = New cls_cadastro_cliente
            clientes.idLojaCadastro = Idloja
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.Cep = txtCep.Text
            clientes.MalaDireta.Endereco = txtEndereco.Text
            clientes.MalaDireta.Bairro = txtBairro.Text
            clientes.MalaDireta.Cidade = txtCidade.Text
            clientes.MalaDireta.Uf = cboEstado.Text
            clientes.MalaDireta.SomenteEmail = chkComEmail.Checked
            clientes.MalaDireta.Sexo = cboSexo.Text
            clientes.MalaDireta.SemPedir = txtSemPedido.Text
            clientes.MalaDireta.Observacao = txtObs.Text
            clientes.MalaDireta.Dia = txtDia.Text
            clientes.MalaDireta.Mes = txtMes.Text
            clientes.MalaDireta.NomeGrupo = txtNomeGrupo.Text
            clientes.MalaDireta.SomenteGw = chkSomenteGw.Checked
            clientes.MalaDireta.SemClienteRevenda = chkSemClienteRevenda.Checked
            clientes.MalaDireta.GravaGrupoMalaDireta()
            clientes = Nothing

            ' The group list is reloaded before the success message, so the new group is already
            ' visible. The name box is then emptied, so the next save needs a new name.
            CarregaGruposCadastrados()
            txtNomeGrupo.Text = ""

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            txtNomeGrupo.Focus()

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does the reverse of GravaGrupoFiltro. It looks up the focused group and fills the same
    ''' controls that GravaGrupoFiltro reads. If CarregaVariaveisGrupo returns False, NovoForm runs
    ''' instead.
    ''' </summary>
    Sub CarregaGrupoSelecionado()

        Try
            If grdViewGrupos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewGrupos.GetFocusedDataRow()

            If IsNothing(focusedRowHandle) Then
                Exit Sub
            End If

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            ' The lookup passes only the store id and the group name taken from the focused row.
            clientes.MalaDireta.NomeGrupo = focusedRowHandle("nome_grupo").ToString

            If clientes.MalaDireta.CarregaVariaveisGrupo() Then
                txtCep.Text = clientes.MalaDireta.Cep
                txtEndereco.Text = clientes.MalaDireta.Endereco
                txtBairro.Text = clientes.MalaDireta.Bairro
                txtCidade.Text = clientes.MalaDireta.Cidade
                cboEstado.Text = clientes.MalaDireta.Uf
                chkComEmail.Checked = clientes.MalaDireta.SomenteEmail
                cboSexo.Text = clientes.MalaDireta.Sexo
                txtSemPedido.Text = clientes.MalaDireta.SemPedir
                txtObs.Text = clientes.MalaDireta.Observacao
                txtDia.Text = clientes.MalaDireta.Dia
                txtMes.Text = clientes.MalaDireta.Mes
                txtNomeGrupo.Text = clientes.MalaDireta.NomeGrupo
                chkSomenteGw.Checked = clientes.MalaDireta.SomenteGw
                chkSemClienteRevenda.Checked = clientes.MalaDireta.SemClienteRevenda

                ' Runs only after the group loaded and after every control has been filled from
                ' it.
                RealizaFiltro()
            Else
                NovoForm()
            End If

            clientes = Nothing

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused group after confirmation. DefaultButton2 makes "No" the default button,
    ''' so pressing Enter cancels.
    ''' </summary>
    Sub ExcluiGrupo()
        Try
            If grdViewGrupos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewGrupos.GetFocusedDataRow()

            If IsNothing(focusedRowHandle) Then
                Exit Sub
            End If

            If MsgBox("Você confirma a exclusão deste grupo: " & focusedRowHandle("nome_grupo").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NomeGrupo = focusedRowHandle("nome_grupo").ToString
            clientes.MalaDireta.ExcluiGrupo()
            clientes = Nothing

            ' NovoForm runs before the list reload, so the controls no longer hold the deleted
            ' group's filter.
            NovoForm()
            CarregaGruposCadastrados()

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes the client grid to a temporary file and opens it. With paraExcel True it writes .xls
    ''' through ExportToExcelOld, otherwise .csv.
    ''' </summary>
    Sub ExportarExcel(paraExcel As Boolean)
        Try
            If grdViewClientes.RowCount <= 0 Then
                Exit Sub
            End If

            ' The time parts are joined without separators or padding. For example, hour 9, minute
            ' 5, second 7 and millisecond 42 add "95742" after the date text.
            Dim caminhoRel As String = Date.Now.Date & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond

            ' The form stays disabled while the export runs and is re-enabled in both the success
            ' path and the Catch path.
            Me.Enabled = False

            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)
            utilitarios.BarraProgressoEditaValor(2, 1, "Exportando...")

            ' Only "/" is removed, and only after the date and time text has been built. The file
            ' goes in the TempImg folder under the application's startup path.
            caminhoRel = Application.StartupPath & "\TempImg\" & Replace(caminhoRel, "/", "")

            If paraExcel Then
                caminhoRel = caminhoRel & ".xls"
                grdViewClientes.ExportToExcelOld(caminhoRel)
                ' Process.Start on a file path opens it with the application that the shell
                ' associates with its extension.
                Process.Start(caminhoRel)
            Else
                caminhoRel = caminhoRel & ".csv"
                grdViewClientes.ExportToCsv(caminhoRel)
                Process.Start(caminhoRel)
            End If

            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            Me.Enabled = True

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' With remetente True it prints sender labels, and the client grid may be empty. With
    ''' remetente False it needs a focused client row. Both cases require a label model in
    ''' cboEtiquetas.
    ''' </summary>
    Sub ImprimeEtiqueta(remetente As Boolean)
        Try
            If remetente = False Then
                If grdViewClientes.RowCount <= 0 Then
                    Exit Sub
                End If
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewClientes.GetFocusedDataRow()

            If remetente = False Then
                If (IsNothing(focusedRowHandle)) Then
                    Exit Sub
                End If
            End If

            If cboEtiquetas.Text = "" Then
                MsgBox("Necessário informar o modelo da etiqueta!", MsgBoxStyle.Critical, "Gw")
                cboEtiquetas.Focus()
                Exit Sub
            End If

            ' Only sender labels need a quantity. The IsNumeric check comes first, so the
            ' string-to-number comparison below cannot fail on text.
            If remetente = True Then
                If Not IsNumeric(txtQtdRemetente.Text) Then
                    MsgBox("Necessário informar a qtd de etiquetas!", MsgBoxStyle.Critical, "Gw")
                    txtQtdRemetente.Focus()
                    Exit Sub
                Else
                    ' VB converts the text for this comparison, so "0" and "-3" are both rejected.
                    If txtQtdRemetente.Text <= 0 Then
                        MsgBox("Necessário informar a qtd de etiquetas!", MsgBoxStyle.Critical, "Gw")
                        txtQtdRemetente.Focus()
                        Exit Sub
                    End If
                End If
            End If

            Me.Enabled = False

            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            ' IIf evaluates both branches, and any non-numeric value becomes 0. The start position
            ' falls back to 0 in either mode. The quantity can only be 0 in client mode, because
            ' sender mode already validated it. The grid and the progress-bar helper are passed
            ' in, so MalaDireta reads the rows and reports progress itself.
            clientes.MalaDireta.ImprimeEtiqueta(cboEtiquetas.Text, remetente, IIf(IsNumeric(txtComecarPosicao.Text), txtComecarPosicao.Text, 0), grdViewClientes, utilitarios, IIf(IsNumeric(txtQtdRemetente.Text), txtQtdRemetente.Text, 0), chkNomeFantasia.Checked, chkEnderecoEtiqueta.Checked,
                                                    chkComplementoEtiqueta.Checked, chkBairroEtiqueta.Checked, chkCidadeEtiqueta.Checked, cboAlinhamentoEtiqueta.Text, chkNumeroEndereco.Checked)
            clientes = Nothing

            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Switches toolbar groups by tab caption. The design, layout and insert groups show only on
    ''' "Modelos de Email". Entering "Filtro/Grupos" also reloads the email models with True. Any
    ''' other caption changes nothing.
    ''' </summary>
    Sub OcultaBotoes(nomeTab As String)
        Try
            Select Case nomeTab
                Case "Filtro/Grupos"
                    grupoDesenho.Visible = False
                    grupoLayout.Visible = False
                    grupoInserir.Visible = False
                    CarregaModelosEmailCadastrados(True)
                Case "Modelos de Email"
                    grupoDesenho.Visible = True
                    grupoLayout.Visible = True
                    grupoInserir.Visible = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sends the current email model as a test. VisualizarDocumentoEmail(False) supplies a file
    ''' path, and that file's full text becomes the HTML body.
    ''' </summary>
    Sub EnvioEmailTeste()
        Try
            Dim arquivoConteudo As String = ""

            Dim caminhoModelo As String = VisualizarDocumentoEmail(False)

            ' The Using block closes the reader even if reading throws, before the message is
            ' built.
            Using sr As StreamReader = New StreamReader(caminhoModelo)
                Dim text = sr.ReadToEnd()

                If arquivoConteudo = "" Then
                    arquivoConteudo = text
                Else
                    arquivoConteudo += text
                End If
            End Using

            email = New cls_email_padrao
            txtEmailBase.Options.Export.Html.EmbedImages = True
            email.Assunto = "Teste Mala Direta"
            email.CorpoEmailSimples = arquivoConteudo
            ' The body goes through CorpoEmailSimples with Html True, and CorpoEmail is left as
            ' Nothing.
            email.CorpoEmail = Nothing
            email.EmailDestinatario = "destinatario@mail.example"
            email.EmailRemetente = "remetente@mail.example"
            email.EmailCopia = "remetente@mail.example"
            email.Html = True
            email.IdLojaCadastro = Idloja
            email.PortaSmtp = "587"
            email.RequerAutenticacao = False
            email.SenhaEmail = "<SENHA_SMTP>"
            email.Smtp = "smtp.mail.example"
            ' The recipient, sender and SMTP settings are fixed here, so the test never uses the
            ' client grid. Any send failure ends in the message box below.
            email.EnviaEmail()
            email = Nothing

        Catch ex As Exception
            email = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Appends an img tag at the end of the editor's document. The image is referenced by URL
    ''' rather than embedded, using the same base address that CarregaImagemLista previews from,
    ''' plus the focused row's caminho_imagem.
    ''' </summary>
    Sub InserirImagemDocumento()
        Try
            If grdViewBiblioteca.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewBiblioteca.GetFocusedDataRow()

            If IsNothing(focusedRowHandle) Then
                Exit Sub
            End If

            txtEmailBase.Document.InsertHtmlText(txtEmailBase.Document.Range.End, "<img src=https://imagens.example/office/" & focusedRowHandle("caminho_imagem").ToString & ">")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Needs a numeric lblNumeroModelo, which SalvaModeloEmail fills after the first save. The link
    ''' points to "&lt;model number&gt;.html" under the same base address that the image tags use.
    ''' </summary>
    Sub InserirTagLink()
        Try
            If Not IsNumeric(lblNumeroModelo.Text) Then
                MessageBox.Show("Numero do modelo não foi gerado, salve o modelo primeiro!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            txtEmailBase.Document.InsertHtmlText(txtEmailBase.Document.Range.End, "<a href=https://imagens.example/office/" & lblNumeroModelo.Text & ".html>Caso não esteja visualizando este e-mail, clique aqui.</a>")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Picks a local image for the library. The path is cleared first, so cancelling the dialog
    ''' leaves no image selected and an empty preview.
    ''' </summary>
    Sub AbrirImagem()
        Try
            caminhoImagemProvedor = ""

            Dim Openimagem As OpenFileDialog = New OpenFileDialog()

            Openimagem.Filter = "(Imagens)|*.jpg;*.png;*.bmp;*.gif;*.ico"
            Openimagem.FilterIndex = 2
            Openimagem.RestoreDirectory = True
            If Openimagem.ShowDialog() = DialogResult.OK Then

                ' LoadAsync loads in the background, so the preview may appear after this method
                ' returns. The path is stored immediately.
                pctImagemBiblioteca.LoadAsync(Openimagem.FileName)

                caminhoImagemProvedor = Openimagem.FileName
            Else
                pctImagemBiblioteca.Image = Nothing
                caminhoImagemProvedor = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the selected image in a fixed order. It validates the input, asks for confirmation,
    ''' gets a new number from GeraNumeroImagem, copies the file into TempImg as number plus
    ''' extension, uploads that copy, and records it. For example, number 15 and "C:\x\logo.png"
    ''' give "15.png". That value is used as the local name, the upload name, NomeFisico and
    ''' CaminhoProvedor.
    ''' </summary>
    Sub GravaImagemProvedor()
        Dim tipoImagem As String = ""

        Try
            ' The shared utility object is created only on first use and reused afterwards.
            If IsNothing(utilDllGlobal) Then utilDllGlobal = New GwUtilitarios.Funcoes

            ' A path from AbrirImagem is not enough on its own. The file must still exist when the
            ' save runs.
            If caminhoImagemProvedor = "" Then
                MsgBox("Necessário selecionar a imagem,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                If Not File.Exists(caminhoImagemProvedor) Then
                    MsgBox("Necessário selecionar a imagem,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If

            If txtNomeImagemProvedor.Text = "" Then
                MsgBox("Necessário informar o nome da imagem!", MsgBoxStyle.Critical, "Gw")
                txtNomeImagemProvedor.Focus()
                Exit Sub
            End If

            Dim Info As New FileInfo(caminhoImagemProvedor)

            Dim TotalBytes As Long = Info.Length

            If MsgBox("Você confirmar a gravação desta imagem?", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                Me.Enabled = False

                utilitarios = New cls_utilitarios

                clientes = New cls_cadastro_cliente
                clientes.MalaDireta.IdLojaCadastro = Idloja
                ' The number must be generated here because every file name below is built from
                ' NumeroImagem.
                clientes.MalaDireta.GeraNumeroImagem()

                tipoImagem = IO.Path.GetExtension(caminhoImagemProvedor)

                ' File.Copy without the overwrite flag throws when the target exists, so a
                ' leftover file with the same number is deleted first.
                If File.Exists(Application.StartupPath & "\TempImg\" & clientes.MalaDireta.NumeroImagem & tipoImagem) Then
                    File.Delete(Application.StartupPath & "\TempImg\" & clientes.MalaDireta.NumeroImagem & tipoImagem)
                End If

                File.Copy(caminhoImagemProvedor, Application.StartupPath & "\TempImg\" & clientes.MalaDireta.NumeroImagem & tipoImagem)
                ' From here on, caminhoImagemProvedor points to the numbered copy, and that copy
                ' is what gets uploaded.
                caminhoImagemProvedor = Application.StartupPath & "\TempImg\" & clientes.MalaDireta.NumeroImagem & tipoImagem

                ' The target file name goes in the upload URL path. The database record is written
                ' only after the upload call returns without throwing.
                utilDllGlobal.UpLoadArquivo(GwEnum.Urls.UrlProvedorBase & "/api/util/UploadFile/diretorio=" & clientes.MalaDireta.NumeroImagem & tipoImagem, caminhoImagemProvedor)

                clientes.MalaDireta.NomeFisico = clientes.MalaDireta.NumeroImagem & tipoImagem
                ' The library keeps two names: the user's display name in NomeImagem, and the
                ' numbered file name used to locate the image.
                clientes.MalaDireta.NomeImagem = txtNomeImagemProvedor.Text
                clientes.MalaDireta.CaminhoProvedor = clientes.MalaDireta.NumeroImagem & tipoImagem
                clientes.MalaDireta.GravaImagem()
                clientes = Nothing

                utilitarios = Nothing

                CarregaBibliotecaImagens()

                ' The selection is cleared after a successful save, so the same image cannot be
                ' saved again without picking it again.
                Me.Enabled = True
                txtNomeImagemProvedor.Text = ""
                pctImagemBiblioteca.Image = Nothing
                caminhoImagemProvedor = ""
                ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If

        Catch ex As Exception
            utilitarios = Nothing
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Binds the library grid to the store's image list. BestFitColumns runs after binding, so the
    ''' column widths fit the new rows.
    ''' </summary>
    Sub CarregaBibliotecaImagens()
        Try
            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            grdControlBiblioteca.DataSource = clientes.MalaDireta.CarregaListagemImagens
            grdViewBiblioteca.BestFitColumns()
            clientes = Nothing
        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused library image after confirmation, which defaults to "No". Both the
    ''' number and the physical file name come from the row so MalaDireta can identify the image.
    ''' </summary>
    Sub ExcluirImagemProvedor()
        Try
            If grdViewBiblioteca.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewBiblioteca.GetFocusedDataRow()

            If IsNothing(focusedRowHandle) Then
                Exit Sub
            End If

            If MsgBox("Você confirma a exclusão desta imagem: " & focusedRowHandle("nome_imagem").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Enabled = False

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NumeroImagem = focusedRowHandle("numero_imagem").ToString
            clientes.MalaDireta.NomeFisico = focusedRowHandle("nome_fisico").ToString
            clientes.MalaDireta.ExcluiImagemBiblioteca()
            clientes = Nothing

            ' The form is re-enabled before the reload, so the grid refresh happens on an active
            ' form.
            Me.Enabled = True
            CarregaBibliotecaImagens()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            clientes = Nothing
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Previews the focused library image. The picture is cleared first, so an empty grid or a
    ''' missing focused row leaves a blank preview instead of the previous image.
    ''' </summary>
    Sub CarregaImagemLista()
        Try
            pctImagemBiblioteca.Image = Nothing

            If grdViewBiblioteca.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRowHandle As DataRow
            focusedRowHandle = grdViewBiblioteca.GetFocusedDataRow()

            If IsNothing(focusedRowHandle) Then
                Exit Sub
            End If

            ' The preview loads asynchronously from the remote address, so a slow response does
            ' not block the grid.
            pctImagemBiblioteca.LoadAsync("https://imagens.example/office/" & focusedRowHandle("caminho_imagem").ToString)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the editor content as an email model. A numeric lblNumeroModelo is sent as the
    ''' existing model's number, and anything else sends 0. The model number travels in the
    ''' NumeroImagem property.
    ''' </summary>
    Sub SalvaModeloEmail()
        Try
            If Trim(txtNomeModeloEmail.Text) = "" Then
                MsgBox("Nome do modelo do email inválido!", MsgBoxStyle.Critical, "Gw")
                txtNomeModeloEmail.Focus()
                Exit Sub
            End If

            Me.Enabled = False

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NomeModeloEmail = txtNomeModeloEmail.Text

            If IsNumeric(lblNumeroModelo.Text) Then
                clientes.MalaDireta.NumeroImagem = lblNumeroModelo.Text
            Else
                clientes.MalaDireta.NumeroImagem = 0
            End If

            ' The editor control itself is passed, so GravaModeloEmail reads the content directly.
            clientes.MalaDireta.GravaModeloEmail(txtEmailBase)

            ' Whatever number the save leaves in NumeroImagem is shown here. For example, a first
            ' save with an empty label sends 0. If the save returns 37, later saves send 37, and
            ' InserirTagLink can build "37.html".
            lblNumeroModelo.Text = clientes.MalaDireta.NumeroImagem

            clientes = Nothing

            Me.Enabled = True
            ' The model list reloads with False, while OcultaBotoes reloads it with True.
            CarregaModelosEmailCadastrados(False)
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            clientes = Nothing
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

End Class
