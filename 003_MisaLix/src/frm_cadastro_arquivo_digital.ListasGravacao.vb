' Loads and saves digital archive records (arquivo, gaveta, pasta) on this form.
' CriaEstruturaLista sets up the columns of the permissions grid and the archive tree list. The
' loaders fill the combos and lists through a cls_cadastro_arquivo_digital instance, and Gravar
' validates the form, saves, reloads and restores the user's selection. The loaders and Gravar
' share the form fields utilitarios and cadastroArquivoDigital: each creates them when they are
' Nothing, and on the normal path sets them back to Nothing so the next call starts with a new
' instance. Expected errors are shown in a message box, and anything else goes to GravaErroGeral.
Imports System.ComponentModel
Imports MisaLix.MdErroGeral
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_cadastro_arquivo_digital
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Must run before the loaders, because the column names created here ("Check", "idPrincipal",
    ''' "idFilho") are the names the other methods and the tree binding refer to.
    ''' </summary>
    Sub CriaEstruturaLista()
        Try
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewPermissoes, grdControlPermissoes, True, "Check",
                                        DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True,
                                         False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewPermissoes, grdControlPermissoes, False, "Código",
                                       DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True,
                                        False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewPermissoes, grdControlPermissoes, False, "Perfil",
                                       DevExpress.Utils.FormatType.None, False, False, "", False, True, True,
                                        False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The check editor stores the strings "1" and "0" in the Check column rather than
            ' Booleans, so any code that reads the permissions back sees those string values.
            Dim repItem1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            With repItem1
                .ValueChecked = "1"
                .ValueUnchecked = "0"
                .ValueGrayed = ""
            End With
            grdViewPermissoes.Columns("Check").ColumnEdit = repItem1
            ' Moves the checkbox to the first visible position whatever order CriaColunaGridGeral
            ' gave it.
            grdViewPermissoes.Columns("Check").VisibleIndex = 0

            ' With auto width off, BestFitColumns sizes each column to its content instead of
            ' stretching the columns to the grid width.
            grdViewPermissoes.OptionsView.ColumnAutoWidth = False
            grdViewPermissoes.OptionsView.RowAutoHeight = True
            grdViewPermissoes.BestFitColumns()


            ''=============Cria Grid da Lista Principal================================
            tlListaArquivosCadastrados.Columns.AddField("idPrincipal")
            ' idPrincipal and idFilho are the key and parent fields that carregaListaArquivos
            ' binds, so they stay hidden and read-only and only shape the hierarchy.
            tlListaArquivosCadastrados.Columns("idPrincipal").ImageIndex = 0
            tlListaArquivosCadastrados.Columns("idPrincipal").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("idPrincipal").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("idPrincipal").Visible = False

            tlListaArquivosCadastrados.Columns.AddField("idFilho")
            tlListaArquivosCadastrados.Columns("idFilho").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("idFilho").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("idFilho").Visible = False

            ' Only Arquivo, Data and Operador are shown; every tree column is read-only, so the
            ' tree is for display only.
            tlListaArquivosCadastrados.Columns.AddField("Id")
            tlListaArquivosCadastrados.Columns("Id").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("Id").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("Id").Visible = False

            tlListaArquivosCadastrados.Columns.AddField("Arquivo")
            tlListaArquivosCadastrados.Columns("Arquivo").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("Arquivo").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("Arquivo").Visible = True


            tlListaArquivosCadastrados.Columns.AddField("Data")
            tlListaArquivosCadastrados.Columns("Data").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("Data").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("Data").Visible = True

            tlListaArquivosCadastrados.Columns.AddField("Operador")
            tlListaArquivosCadastrados.Columns("Operador").Format.FormatType = DevExpress.Utils.FormatType.None
            tlListaArquivosCadastrados.Columns("Operador").OptionsColumn.AllowEdit = False
            tlListaArquivosCadastrados.Columns("Operador").Visible = True


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub carregaListaArquivos()
        Try
            ' The outer Try sends unexpected errors to GravaErroGeral, and the inner Try shows a
            ' message box for load failures.
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            Try
                utilitarios.BarraProgressoInicializa(Me)

                If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
                ' The store id from mdllicenca is set before loading, so the list is limited to
                ' the licensed store.
                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                cadastroArquivoDigital.UtilitariosBarra = utilitarios


                ' Key and parent field names are set before DataSource so the tree builds its
                ' hierarchy on binding: a row whose idFilho matches another row's idPrincipal is
                ' nested under that row.
                tlListaArquivosCadastrados.KeyFieldName = "idPrincipal"
                tlListaArquivosCadastrados.ParentFieldName = "idFilho"
                tlListaArquivosCadastrados.DataSource = cadastroArquivoDigital.CarregaListaArquivosGavetas



                ' Expandir is called only after the data is bound, so it acts on the loaded nodes.
                Expandir()
            Catch ex As Exception
                ' On failure the progress bar is closed and both shared objects are released here,
                ' and Exit Sub skips the normal cleanup below so it doesn't run twice.
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                utilitarios.BarraProgressoFecha()
                cadastroArquivoDigital = Nothing
                utilitarios = Nothing
                Exit Sub
            End Try
            utilitarios.BarraProgressoFecha()
            cadastroArquivoDigital = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaListaPermissoesArquivos()
        Try
            ' Unbinding first means that if the load fails, the grid is left empty rather than
            ' showing the previous data.
            grdControlPermissoes.DataSource = Nothing
            Try
                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

                utilitarios.BarraProgressoInicializa(Me)
                If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
                cadastroArquivoDigital.UtilitariosBarra = utilitarios

                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                grdControlPermissoes.DataSource = cadastroArquivoDigital.CarregaListaPerfil

                ' Columns are refitted after each rebind because their content width depends on
                ' the loaded profiles.
                grdViewPermissoes.BestFitColumns()

            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                utilitarios.BarraProgressoFecha()
                cadastroArquivoDigital = Nothing
                utilitarios = Nothing
                Exit Sub
            End Try
            utilitarios.BarraProgressoFecha()
            cadastroArquivoDigital = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#Region " Novo / Grava / Limpa / Carrega Pasta / Gaveta e Arquivo Digital"

    Public Sub Novo()
        Try
            ' Only sets rpgAlterar visible; a user without "arquivo_modificar" keeps whatever
            ' visibility the group already had.
            If MdlFuncoesGerais.VerificaPermissaoUsuario(MdlFuncoesGerais.PerfildoOperadorLogado,
                                                         "arquivo_modificar") Then
                rpgAlterar.Visible = True
            End If

            ' Order matters: fields are cleared first, then the combos, permissions and tree are
            ' reloaded from the database, and the name fields are blanked last.
            limpaCampos()
            CarregarComboArquivo()
            grdControlPermissoes.DataSource = Nothing
            CarregaListaPermissoesArquivos()
            carregaListaArquivos()
            cboArquivo.Select()

            txtNomeArquivo.Text = ""
            cboArquivo.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub limpaCampos()
        Try
            cboArquivo.Text = ""
            cboGaveta.Text = ""
            cboPasta.Text = ""

            ' The codes are reset to 0, which Gravar treats as a new record (the idarquivo = 0 and
            ' idgaveta = 0 branches).
            txtcodigoArquivo.Text = 0
            txtcodigoGaveta.Text = 0
            txtCodigoPasta.Text = 0


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregarComboArquivo()
        Try
            ' The company caption is refreshed each time the file combo reloads.
            lblEmpresa.Caption = mdllicenca.NomeFantasia

            If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            Try
                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                cadastroArquivoDigital.CarregarComboArquivo(cboArquivo)
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                cadastroArquivoDigital = Nothing
                Exit Sub
            End Try
            ' On success the shared instance is released so the next loader creates a new one.
            cadastroArquivoDigital = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregarComboGaveta()
        Try
            ' Choosing a file makes the current gaveta and pasta invalid, so both are cleared
            ' before the gaveta combo reloads.
            txtcodigoGaveta.Text = 0
            txtNomeGaveta.Text = ""
            cboGaveta.EditValue = ""
            txtCodigoPasta.Text = 0
            txtNomePasta.Text = ""
            cboPasta.EditValue = ""

            If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            Try

                ' The store id goes into the gaveta-specific property, not idlojaArquivoDigital.
                cadastroArquivoDigital.idlojaArquivoDigitalGaveta = mdllicenca.Idloja
                ' txtNomeArquivo is used when filled; otherwise the typed combo text is used. For
                ' example, an empty txtNomeArquivo with "Contratos" in cboArquivo loads the
                ' gavetas of "Contratos".
                If txtNomeArquivo.Text = "" Then
                    cadastroArquivoDigital.nomearquivoArquivoDigital = cboArquivo.Text
                Else
                    cadastroArquivoDigital.nomearquivoArquivoDigital = txtNomeArquivo.Text
                End If
                cadastroArquivoDigital.CarregarComboGaveta(cboGaveta)
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregarComboPasta()
        Try
            ' With no gaveta chosen there is nothing to list folders for, so the pasta combo keeps
            ' its current content.
            If cboGaveta.Text = "" Then
                Exit Sub
            End If
            txtNomePasta.Text = ""
            cboPasta.EditValue = ""
            If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            Try
                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                ' Uses the text fields txtNomeArquivo and txtNomeGaveta, not the combo text, so
                ' those fields must already hold the selected names.
                cadastroArquivoDigital.nomearquivoArquivoDigitalPasta = txtNomeArquivo.Text
                cadastroArquivoDigital.nomegavetaArquivoDigitalPasta = txtNomeGaveta.Text
                cadastroArquivoDigital.CarregarComboPasta(cboPasta)
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End Try
            cadastroArquivoDigital = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Public Sub Gravar()
        Try
            ' A file and a gaveta are both required; pasta is optional.
            If cboArquivo.Text = "" Then
                MsgBox("Informe um Arquivo para poder ser salvo. Operação cancelada.", vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End If
            If cboGaveta.Text = "" Then
                MsgBox("Informe uma gaveta para poder ser salvo. Operação cancelada.", vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End If
            If (cboArquivo.Text = "") And (cboGaveta.Text = "") Then
                MsgBox("Informe um arquivo e uma gaveta para poder ser salvo. Operação cancelada.",
                       vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End If

            Dim idarquivo As Double
            Dim idgaveta As Double
            Dim nomearquivo As String
            Dim nomegaveta As String
            Dim pasta As String

            txtcodigoArquivo.Select()

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            Try
                utilitarios.BarraProgressoInicializa(Me)


                If IsNothing(cadastroArquivoDigital) Then cadastroArquivoDigital = New cls_cadastro_arquivo_digital
                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                cadastroArquivoDigital.nomearquivo = cboArquivo.Text
                ' A non-numeric code is sent as 0, so VerificaExisteArquivo checks the name as if
                ' for a new record.
                cadastroArquivoDigital.idArquivoDigital = IIf(IsNumeric(txtcodigoArquivo.Text), txtcodigoArquivo.Text, 0)
                If cadastroArquivoDigital.VerificaExisteArquivo Then
                    ' On a duplicate name the save stops, both shared objects are released, and
                    ' the name is cleared and focused so the user can type another.
                    MsgBox("Já Existe um arquivo com esse nome. operação cancelada.", vbCritical + vbOKOnly, "Gw")
                    utilitarios.BarraProgressoFecha()
                    cadastroArquivoDigital = Nothing
                    utilitarios = Nothing

                    cboArquivo.Text = ""

                    cboArquivo.Focus()
                    Exit Sub
                End If


                cadastroArquivoDigital.UtilitariosBarra = utilitarios
                ' The grid view itself is passed, so Grava works from the permission rows as they
                ' stand in the grid at save time.
                cadastroArquivoDigital.Permissoes = grdViewPermissoes

                cadastroArquivoDigital.idlojaArquivoDigital = mdllicenca.Idloja
                ' Unlike the duplicate check, the code text is assigned here without the numeric
                ' guard.
                cadastroArquivoDigital.idArquivoDigital = txtcodigoArquivo.Text
                cadastroArquivoDigital.nomearquivo = cboArquivo.Text
                cadastroArquivoDigital.descricaoarquivoArquivoDigital = txtDescricaoArquivo.Text

                cadastroArquivoDigital.idlojaArquivoDigitalGaveta = mdllicenca.Idloja
                cadastroArquivoDigital.idArquivoDigitalGaveta = txtcodigoGaveta.Text
                cadastroArquivoDigital.numerocaixaArquivoDigitalGaveta = mdllicenca.NumeroCaixa
                cadastroArquivoDigital.nomearquivo = cboArquivo.Text
                cadastroArquivoDigital.nomegaveta = cboGaveta.Text
                ' The pasta properties are filled only when a pasta name is typed, so Grava gets
                ' folder data only in that case.
                If cboPasta.Text <> "" Then
                    cadastroArquivoDigital.idlojaArquivoDigitalPasta = mdllicenca.Idloja
                    cadastroArquivoDigital.idArquivoDigitalPasta = IIf(IsNumeric(txtCodigoPasta.Text) = False, 0,
                                                                      txtCodigoPasta.Text)
                    cadastroArquivoDigital.numerocaixaArquivoDigitalPasta = mdllicenca.NumeroCaixa
                    cadastroArquivoDigital.nomearquivoArquivoDigitalPasta = cboArquivo.Text
                    cadastroArquivoDigital.nomegavetaArquivoDigitalPasta = cboGaveta.Text
                    cadastroArquivoDigital.nomepastaArquivoDigitalPasta = cboPasta.Text
                End If

                cadastroArquivoDigital.Grava()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                utilitarios.BarraProgressoFecha()
                cadastroArquivoDigital = Nothing
                utilitarios = Nothing
                Exit Sub
            End Try
            utilitarios.BarraProgressoFecha()
            cadastroArquivoDigital = Nothing
            utilitarios = Nothing

            ' The ids and names are captured before the reloads below, so the user's selection can
            ' be restored afterwards.
            idarquivo = txtcodigoArquivo.Text
            ' Same fallback as in CarregarComboGaveta: txtNomeArquivo if filled, otherwise the
            ' combo text.
            nomearquivo = IIf(txtNomeArquivo.Text = "", cboArquivo.Text, txtNomeArquivo.Text)
            idgaveta = txtcodigoGaveta.Text
            nomegaveta = cboGaveta.Text
            If cboPasta.Text <> "" Then
                pasta = cboPasta.Text
            End If

            CarregarComboArquivo()
            carregaListaArquivos()
            CarregaCodigoArquivo()

            ' A code of 0 means the file was new: its name is put back and CarregaCodigoArquivo
            ' runs again to fill in the code. For example, a new "Contratos" saved with code "0"
            ' ends with both name fields showing "Contratos". An existing file with code 12 just
            ' gets "12" and its name written back.
            If idarquivo = 0 Then
                txtNomeArquivo.Text = nomearquivo
                cboArquivo.Text = nomearquivo
                CarregaCodigoArquivo()
            Else
                txtcodigoArquivo.Text = idarquivo
                txtNomeArquivo.Text = nomearquivo
                cboArquivo.Text = nomearquivo
            End If

            ' The gaveta is restored the same way, with CarregaCodigoGaveta filling in the code of
            ' a newly saved gaveta.
            If idgaveta = 0 Then
                txtNomeGaveta.Text = nomegaveta
                cboGaveta.Text = nomegaveta
                CarregaCodigoGaveta()
            Else
                txtcodigoGaveta.Text = idgaveta
                txtNomeGaveta.Text = nomegaveta
                cboGaveta.Text = nomegaveta
            End If

            ' pasta stays Nothing when no folder was typed, and VB compares Nothing as equal to
            ' "", so the Else branch runs. After a folder save, the folder code is reset to 0 and
            ' the pasta combo reloads for the next folder. Otherwise the gaveta code is reset and
            ' the gaveta combo reloads for the next gaveta.
            If pasta <> "" Then
                txtCodigoPasta.Text = 0
                CarregarComboPasta()
                cboPasta.Focus()
            Else
                txtcodigoGaveta.Text = 0
                CarregarComboGaveta()
                cboGaveta.Focus()
            End If

            ' The success message comes only after the reload and restore, so it is skipped if any
            ' of those steps throws.
            MsgBox("Operação realizada com sucesso.", vbInformation + vbOKOnly, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


#End Region
End Class
