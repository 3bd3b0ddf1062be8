''' <summary>
''' Renames an archive, its drawer and optionally a folder and a document title, starting from names
''' taken from whichever screen opened this form. On load, CarregaCampos copies the current names
''' into paired "current" and "new" boxes according to
''' ConfiguracaoSistema.SetorProcura.FormularioProcura, and CarregaCodigos then looks up the stored
''' codes of those current names. Gravar asks for confirmation, lets verificacoes reject duplicate
''' new names, saves through cls_cadastro_arquivo_digital.Grava and, in the two insertion modes,
''' checks and renames the document title through cls_insersao_arquivo_digital. The shared
''' cadastroArquivoDigital field is created on demand and reset to Nothing after each use, so each
''' step starts from a fresh object.
''' </summary>
Public Class frm_arquivo_digital_alterar
    ''' <summary>
    ''' Shared by the code lookups, verificacoes and Gravar; since each sets it back to Nothing when
    ''' done, values assigned in one method do not carry into the next.
    ''' </summary>
    Dim cadastroArquivoDigital As cls_cadastro_arquivo_digital
    ''' <summary>
    ''' Used only by Gravar for the document title check and rename, and discarded afterwards.
    ''' </summary>
    Dim InsercaoArquivo As cls_insersao_arquivo_digital
    Public Sub Voltar()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Steps run in a fixed order: confirmation, duplicate checks, saving the archive, drawer and
    ''' folder names, then the title rename; any failure exits before the success message, leaving
    ''' the form open.
    ''' </summary>
    Public Sub Gravar()
        Try


            ' DefaultButton2 makes "No" the default, so pressing Enter on the prompt cancels and
            ' returns focus to the new archive name.
            If MsgBox("Deseja realmente fazer a alteração ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                txtnomenovoarquivo.Focus()
                Exit Sub
            End If
            ' verificacoes shows its own message on a duplicate; if its outer handler runs it
            ' returns the default False, so saving is also skipped then.
            If verificacoes() = False Then
                Exit Sub
            End If
            If IsNothing(cadastroArquivoDigital) Then

                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If
            Try

                ' The codes come from the boxes filled by CarregaCodigos at load, so the record
                ' changed is the one found under the current names, while the name properties take
                ' the new names.
                cadastroArquivoDigital.idlojaArquivoDigital = Idloja
                cadastroArquivoDigital.idArquivoDigital = txtcodigoarquivo.Text
                cadastroArquivoDigital.nomearquivo = txtnomenovoarquivo.Text
                cadastroArquivoDigital.idlojaArquivoDigitalGaveta = Idloja
                cadastroArquivoDigital.idArquivoDigitalGaveta = txtcodigogaveta.Text
                cadastroArquivoDigital.numerocaixaArquivoDigitalGaveta = NumeroCaixa
                cadastroArquivoDigital.nomearquivo = txtnomenovoarquivo.Text
                cadastroArquivoDigital.nomegaveta = txtnomenovogaveta.Text


                ' An empty new folder name, which also means the box was disabled when loaded
                ' empty, skips all folder properties, so only archive and drawer are saved.
                If txtnomenovopasta.Text <> "" Then
                    cadastroArquivoDigital.idlojaArquivoDigitalPasta = Idloja
                    ' A non-numeric folder code becomes 0, for example when the folder lookup left
                    ' the code box empty.
                    cadastroArquivoDigital.idArquivoDigitalPasta = IIf(IsNumeric(txtcodigopasta.Text), txtcodigopasta.Text, 0)
                    cadastroArquivoDigital.numerocaixaArquivoDigitalPasta = NumeroCaixa
                    cadastroArquivoDigital.nomearquivoArquivoDigitalPasta = txtnomenovoarquivo.Text
                    cadastroArquivoDigital.nomegavetaArquivoDigitalPasta = txtnomenovogaveta.Text
                    cadastroArquivoDigital.nomepastaArquivoDigitalPasta = txtnomenovopasta.Text
                End If
                cadastroArquivoDigital.Grava()

            Catch ex As Exception
                ' On a save error the message is shown and the method exits, so no title rename
                ' and no success message follow.
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing
            ' Only the two insertion modes show the document title box; in the cadastro mode the
            ' title step is skipped entirely.
            If ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ARQUIVO_DIGITAL_INSERSAO Or
                ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ARQUIVO_DIGITAL_INSERSAO_PESQUISA Then
                If IsNothing(InsercaoArquivo) Then

                    InsercaoArquivo = New cls_insersao_arquivo_digital
                End If
                Try


                    InsercaoArquivo.idLojaCadastro = Idloja
                    InsercaoArquivo.nome_arquivo = txtnomenovoarquivo.Text
                    InsercaoArquivo.nome_gaveta = txtnomenovogaveta.Text
                    InsercaoArquivo.nome_pasta = txtnomenovopasta.Text
                    InsercaoArquivo.titulo = txtnomenovodocumento.Text
                    ' The duplicate check uses the new archive, drawer and folder names with the
                    ' new title; the archive rename has already been saved at this point, so
                    ' cancelling here leaves that change in place.
                    If InsercaoArquivo.verificatitulo() Then
                        MsgBox("O Titulo: " & txtnomenovodocumento.Text & " já esta sendo usado, por favor troque o titulo. Operação cancelada.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
                        txtnomenovodocumento.Focus()
                        Exit Sub
                    End If

                    ' titulo is switched back to the current title so AlteraNomeDocumento can
                    ' locate the existing document, with the new title passed as its argument.
                    InsercaoArquivo.titulo = txtnomeatualdocumento.Text
                    InsercaoArquivo.AlteraNomeDocumento(txtnomenovodocumento.Text)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    InsercaoArquivo = Nothing
                    Exit Sub
                End Try
                InsercaoArquivo = Nothing
            End If
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
            ' Closes the form only after both steps finished without an exit.
            Voltar()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills current and new boxes with the same values, so saving without edits writes the names
    ''' unchanged.
    ''' </summary>
    Public Sub CarregaCampos()
        Try
            lblEmpresa.Caption = NomeFantasia


            Select Case ConfiguracaoSistema.SetorProcura.FormularioProcura
                ' Mode 10 reads the plain Arquivo, Gaveta, Pasta and Documento values of
                ' frm_inserir_arquivo, widening the form to fit the document row.
                Case FormularioProcura.ARQUIVO_DIGITAL_INSERSAO_PESQUISA '10
                    lcitxtnomenovodocumento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.Width = 1024
                    txtnomeatualarquivo.Text = frm_inserir_arquivo.Arquivo
                    txtnomenovoarquivo.Text = frm_inserir_arquivo.Arquivo
                    txtnomeatualgaveta.Text = frm_inserir_arquivo.Gaveta
                    txtnomenovogaveta.Text = frm_inserir_arquivo.Gaveta
                    txtnomeatualpasta.Text = frm_inserir_arquivo.Pasta
                    txtnomenovopasta.Text = frm_inserir_arquivo.Pasta
                    txtnomeatualdocumento.Text = frm_inserir_arquivo.Documento
                    txtnomenovodocumento.Text = frm_inserir_arquivo.Documento
                ' Mode 9 reads the ...Pesquisa values of frm_inserir_arquivo instead.
                Case FormularioProcura.ARQUIVO_DIGITAL_INSERSAO '9
                    lcitxtnomenovodocumento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.Width = 1024
                    txtnomeatualarquivo.Text = frm_inserir_arquivo.ArquivoPesquisa
                    txtnomenovoarquivo.Text = frm_inserir_arquivo.ArquivoPesquisa
                    txtnomeatualgaveta.Text = frm_inserir_arquivo.GavetaPesquisa
                    txtnomenovogaveta.Text = frm_inserir_arquivo.GavetaPesquisa
                    txtnomeatualpasta.Text = frm_inserir_arquivo.PastaPesquisa
                    txtnomenovopasta.Text = frm_inserir_arquivo.PastaPesquisa
                    txtnomeatualdocumento.Text = frm_inserir_arquivo.DocumentoPesquisa
                    txtnomenovodocumento.Text = frm_inserir_arquivo.DocumentoPesquisa
                Case FormularioProcura.ARQUIVO_DIGITAL_CADASTRO '11
                    ' The cadastro mode hides the document row, narrows the form to 790 and leaves
                    ' the document boxes untouched, so they stay empty and are disabled below.
                    lcitxtnomenovodocumento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.Width = 790
                    txtnomeatualarquivo.Text = frm_cadastro_arquivo_digital.txtNomeArquivo.Text
                    txtnomenovoarquivo.Text = frm_cadastro_arquivo_digital.txtNomeArquivo.Text
                    txtnomeatualgaveta.Text = frm_cadastro_arquivo_digital.txtNomeGaveta.Text
                    txtnomenovogaveta.Text = frm_cadastro_arquivo_digital.txtNomeGaveta.Text
                    txtnomeatualpasta.Text = frm_cadastro_arquivo_digital.txtNomePasta.Text
                    txtnomenovopasta.Text = frm_cadastro_arquivo_digital.txtNomePasta.Text
            End Select

            ' Every new-name box is enabled and then disabled if empty, so a level that was not
            ' given by the opening screen cannot be filled in here.
            txtnomenovoarquivo.Enabled = True
            txtnomenovogaveta.Enabled = True
            txtnomenovopasta.Enabled = True
            txtnomenovodocumento.Enabled = True

            If txtnomenovoarquivo.Text = "" Then
                txtnomenovoarquivo.Enabled = False
            End If
            If txtnomenovogaveta.Text = "" Then
                txtnomenovogaveta.Enabled = False
            End If
            If txtnomenovopasta.Text = "" Then
                txtnomenovopasta.Enabled = False
            End If
            If txtnomenovodocumento.Text = "" Then
                txtnomenovodocumento.Enabled = False
            End If
        Catch ex As Exception
            ' Errors here are logged through GravaErroGeral rather than shown to the user.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each lookup handles its own errors, showing a message and exiting, so a failure in one does
    ''' not stop the next.
    ''' </summary>
    Public Sub CarregaCodigos()
        Try
            CarregaCodigoArquivo()
            CarregaCodigoGaveta()
            CarregaCodigoPasta()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Finds the archive code by store and current archive name; Gravar later uses this code to
    ''' identify the record being renamed.
    ''' </summary>
    Public Sub CarregaCodigoArquivo()
        Try


            If IsNothing(cadastroArquivoDigital) Then

                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If
            Try

                cadastroArquivoDigital.idlojaArquivoDigital = Idloja
                cadastroArquivoDigital.nomearquivo = txtnomeatualarquivo.Text
                cadastroArquivoDigital.CarregaCodigoArquivo()
                ' The code is read back from the object after the lookup fills idArquivoDigital.
                txtcodigoarquivo.Text = cadastroArquivoDigital.idArquivoDigital
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A drawer is identified by store, current archive name and current drawer name.
    ''' </summary>
    Public Sub CarregaCodigoGaveta()
        Try

            If IsNothing(cadastroArquivoDigital) Then

                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If
            Try


                cadastroArquivoDigital.idlojaArquivoDigitalGaveta = Idloja
                cadastroArquivoDigital.nomearquivoArquivoDigital = txtnomeatualarquivo.Text

                cadastroArquivoDigital.nomegaveta = txtnomeatualgaveta.Text

                cadastroArquivoDigital.CarregaCodigoGaveta()

                ' The drawer code box is read by both verificacoes and Gravar without a numeric
                ' check.
                txtcodigogaveta.Text = cadastroArquivoDigital.idArquivoDigitalGaveta
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' A folder is identified by store and the current archive, drawer and folder names; the lookup
    ''' runs even when the folder name is empty.
    ''' </summary>
    Public Sub CarregaCodigoPasta()
        Try


            If IsNothing(cadastroArquivoDigital) Then

                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If
            Try


                cadastroArquivoDigital.idlojaArquivoDigitalPasta = Idloja
                cadastroArquivoDigital.nomearquivoArquivoDigitalPasta = txtnomeatualarquivo.Text

                cadastroArquivoDigital.nomegavetaArquivoDigitalPasta = txtnomeatualgaveta.Text

                cadastroArquivoDigital.nomepastaArquivoDigitalPasta = txtnomeatualpasta.Text

                cadastroArquivoDigital.CarregaCodigoPasta()

                ' Whatever is returned is stored as text; Gravar and verificacoes turn a
                ' non-numeric value into 0.
                txtcodigopasta.Text = cadastroArquivoDigital.idArquivoDigitalPasta
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Checks the new archive, drawer and folder names in that order and stops at the first
    ''' duplicate, focusing the offending box; returns True only when all checks pass.
    ''' </summary>
    Public Function verificacoes() As Boolean
        Try
            If IsNothing(cadastroArquivoDigital) Then

                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            Try

                cadastroArquivoDigital.idlojaArquivoDigital = Idloja
                cadastroArquivoDigital.nomearquivo = txtnomenovoarquivo.Text
                ' The current archive code is passed along with the new name, with non-numeric
                ' text becoming 0.
                cadastroArquivoDigital.idArquivoDigital = IIf(IsNumeric(txtcodigoarquivo.Text), txtcodigoarquivo.Text, 0)

                If cadastroArquivoDigital.VerificaExisteArquivo() Then
                    MsgBox("Já Existe um arquivo com esse nome. operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    cadastroArquivoDigital = Nothing
                    txtnomenovoarquivo.Focus()
                    Return False
                End If
                cadastroArquivoDigital.idlojaArquivoDigital = Idloja
                cadastroArquivoDigital.idlojaArquivoDigitalGaveta = Idloja
                cadastroArquivoDigital.idArquivoDigitalGaveta = txtcodigogaveta.Text
                cadastroArquivoDigital.numerocaixaArquivoDigitalGaveta = NumeroCaixa

                ' The drawer check uses the new archive name together with the new drawer name and
                ' the drawer code.
                cadastroArquivoDigital.nomearquivoArquivoDigital = txtnomenovoarquivo.Text

                cadastroArquivoDigital.nomegaveta = txtnomenovogaveta.Text

                If cadastroArquivoDigital.VerificaExisteGaveta() Then
                    MsgBox("Já Existe um gaveta com esse nome. operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                    cadastroArquivoDigital = Nothing
                    txtnomenovogaveta.Focus()
                    Return False
                End If

                ' The folder check runs only when a new folder name is present, matching the
                ' condition Gravar uses for saving the folder.
                If txtnomenovopasta.Text <> "" Then
                    cadastroArquivoDigital.idlojaArquivoDigitalPasta = Idloja
                    cadastroArquivoDigital.idArquivoDigitalPasta = IIf(IsNumeric(txtcodigopasta.Text), txtcodigopasta.Text, 0)
                    cadastroArquivoDigital.numerocaixaArquivoDigitalPasta = NumeroCaixa
                    cadastroArquivoDigital.nomearquivoArquivoDigitalPasta = txtnomenovoarquivo.Text
                    cadastroArquivoDigital.nomegavetaArquivoDigitalPasta = txtnomenovogaveta.Text
                    cadastroArquivoDigital.nomepastaArquivoDigitalPasta = txtnomenovopasta.Text

                    If cadastroArquivoDigital.VerificaExistePasta() Then
                        MsgBox("Já Existe um pasta com esse nome. operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                        cadastroArquivoDigital = Nothing
                        txtnomenovopasta.Focus()
                        Return False
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Return False
            End Try
            ' Discarded here so Gravar creates its own object for saving.
            cadastroArquivoDigital = Nothing
            Return True
        Catch ex As Exception
            ' If this outer handler runs, the error is logged and the function ends without a
            ' Return, yielding False.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub frm_arquivo_digital_alterar_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 triggers the same save path as the Gravar button.
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        ' Escape closes the form without saving.
        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If
    End Sub

    ''' <summary>
    ''' Fields must be loaded before codes, because each code lookup reads the current-name boxes
    ''' that CarregaCampos fills.
    ''' </summary>
    Private Sub frm_arquivo_digital_alterar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaCampos()
        CarregaCodigos()
    End Sub
End Class
