' Handles the archive, drawer and folder registration screen: deleting entries, loading a tree
' node's details into the editing fields, ticking the profile permissions grid and saving or
' reading an archive description. Every data operation follows one pattern: it reuses or creates
' the form-level cadastroArquivoDigital, sets the store id (Idloja) and names, calls one method on
' it, copies any result into a control and then sets the instance back to Nothing, so the next
' call starts with a fresh object. A node is loaded archive first, then drawer, then folder,
' because the later lookups read the name text boxes that the earlier steps fill in. Inner Catch
' blocks show the error in a message box, and outer ones log it through
' MdErroGeral.GravaErroGeral.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.Internal
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.CheckedComboBoxEdit
Partial Public Class frm_cadastro_arquivo_digital
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes either a drawer or a folder, chosen by which combos are filled. The archive alone
    ''' cannot be deleted here: with only cboArquivo filled the level stays 0 and the method returns
    ''' without a message.
    ''' </summary>
    Public Sub Excluir()

        ' Deletion level, left at its default 0 unless a combo pattern below matches: 1 means
        ' drawer (archive and drawer filled, folder empty) and 2 means folder (all three filled).
        Dim intExcluir As Double
        Dim mensagem As String

        Try

            If cboArquivo.Text <> "" And cboGaveta.Text <> "" And cboPasta.Text = "" Then
                intExcluir = 1
            End If
            If cboArquivo.Text <> "" And cboGaveta.Text <> "" And cboPasta.Text <> "" Then
                intExcluir = 2
            End If
            If intExcluir = 0 Then Exit Sub

            If intExcluir = 1 Then
                mensagem = "Deseja realmente excluir a gaveta : '" & cboGaveta.Text & "' do arquivo: '" & cboArquivo.Text & "'"
            End If

            If intExcluir = 2 Then
                mensagem = "Deseja realmente excluir a pasta: '" & cboPasta.Text & " da gaveta : '" & cboGaveta.Text & "' do arquivo: '" & cboArquivo.Text & "'"
            End If

            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    .idlojaArquivoDigital = Idloja
                    ' The dependency check gets trimmed, upper-cased names with accents removed,
                    ' while the deletion further down passes the combo text unchanged.
                    .nomearquivo = Trim(RemoveAcentos(UCase(cboArquivo.Text)))
                    .nomegaveta = Trim(RemoveAcentos(UCase(cboGaveta.Text)))
                    .nomepastaArquivoDigitalPasta = Trim(RemoveAcentos(UCase(cboPasta.Text)))
                    ' A False result means linked folders or documents exist, so the matching
                    ' message is shown and nothing is deleted.
                    If .VerificaExclusao(intExcluir) = False Then
                        If intExcluir = 0 Then
                            MsgBox("Existe(m) documento(s) vinculado(s) a este arquivo. Operação cancelada.", vbCritical, "Gw")
                            Exit Sub
                        ElseIf intExcluir = 1 Then
                            MsgBox("Existe pasta(s) ou documento(s) vinculado(s) a esta gaveta. Operação cancelada.", vbCritical, "Gw")
                            Exit Sub
                        ElseIf intExcluir = 2 Then
                            MsgBox("Existe(m) documento(s) vinculado(s) a esta pasta. Operação cancelada.", vbCritical, "Gw")
                            Exit Sub
                        End If
                    End If
                    ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the
                    ' deletion.
                    If MsgBox(mensagem, vbQuestion + vbDefaultButton2 + vbYesNo) = vbNo Then
                        cadastroArquivoDigital = Nothing
                        Exit Sub
                    Else
                        ' A drawer deletion sets the drawer-side store id and names. A folder
                        ' deletion sets the folder-side properties instead.
                        If intExcluir = 1 Then
                            .idlojaArquivoDigitalGaveta = Idloja
                            .nomearquivo = cboArquivo.Text
                            .nomegaveta = cboGaveta.Text
                            .excluir(intExcluir)
                        End If
                        If intExcluir = 2 Then
                            .idlojaArquivoDigitalPasta = Idloja
                            .nomearquivoArquivoDigitalPasta = cboArquivo.Text
                            .nomegavetaArquivoDigitalPasta = cboGaveta.Text
                            .nomepastaArquivoDigitalPasta = cboPasta.Text
                            .excluir(intExcluir)
                        End If
                        ' After a deletion the tree, the input fields and the archive combo are
                        ' all reloaded, so the screen does not keep showing the removed entry.
                        carregaListaArquivos()
                        limpaCampos()
                        CarregarComboArquivo()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing only when both an archive and a drawer are selected.
    ''' Otherwise the form closes at once.
    ''' </summary>
    Public Sub Voltar()

        Try

            If cboArquivo.Text <> "" And cboGaveta.Text <> "" Then
                If MsgBox("Deseja realmente fechar o formulário ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") <> vbYes Then
                    Exit Sub
                Else
                    Me.Close()
                End If
            Else
                Me.Close()
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the Check column to 1 on every row of the permissions grid.
    ''' </summary>
    Public Sub HabilitaPermissoes()

        Try
            Dim contador As Integer

            For contador = 0 To grdViewPermissoes.RowCount - 1
                grdViewPermissoes.SetRowCellValue(contador, "Check", 1)
            Next

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the Check column on every row of the permissions grid. CarregaPerfil calls this first
    ''' so that only the loaded profiles end up ticked.
    ''' </summary>
    Public Sub DesabilitaPermissoes()

        Try
            Dim contador As Integer

            For contador = 0 To grdViewPermissoes.RowCount - 1
                grdViewPermissoes.SetRowCellValue(contador, "Check", 0)
            Next

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Ticks the grid rows whose Perfil matches the profiles stored for the current drawer
    ''' (comboGaveta True) or folder (False). The drawer case reads the archive and drawer name text
    ''' boxes. The folder case also reads cboPasta.Text, so callers must fill those controls first.
    ''' </summary>
    Public Sub CarregaPerfil(comboGaveta As Boolean)

        Try

            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    Dim PerfilSelecionados As String
                    Dim contador, contador2 As Integer
                    Dim vetorPerfil As String()

                    DesabilitaPermissoes()
                    If comboGaveta = True Then
                        .idlojaArquivoDigitalGaveta = Idloja
                        .nomearquivo = txtNomeArquivo.Text
                        .nomegaveta = txtNomeGaveta.Text
                        PerfilSelecionados = .CarregaPerfil(comboGaveta)
                    Else
                        .idlojaArquivoDigitalPasta = Idloja
                        .nomearquivo = txtNomeArquivo.Text
                        .nomegaveta = txtNomeGaveta.Text
                        .nomepastaArquivoDigitalPasta = cboPasta.Text
                        PerfilSelecionados = .CarregaPerfil(comboGaveta)
                    End If

                    ' A Nothing result leaves every row unticked. Otherwise the text is split on
                    ' "|". The limit equal to the string's length cannot be reached, so every
                    ' piece is kept. For example, "ADMIN|VENDAS" gives two entries, and only the
                    ' rows whose Perfil equals one of them get Check = 1.
                    If Not IsNothing(PerfilSelecionados) Then
                        DesabilitaPermissoes()
                        vetorPerfil = Split(PerfilSelecionados, "|", PerfilSelecionados.Length)
                        For contador = 0 To grdViewPermissoes.RowCount - 1
                            For contador2 = 0 To vetorPerfil.Length - 1
                                If grdViewPermissoes.GetRowCellValue(contador, "Perfil") = vetorPerfil(contador2) Then
                                    grdViewPermissoes.SetRowCellValue(contador, "Check", 1)
                                End If
                            Next
                        Next

                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    Public Sub carregaItensListaArquivo()

        Try

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the archive code for the store and the name in txtNomeArquivo, then shows the code
    ''' from idArquivoDigital in txtcodigoArquivo.
    ''' </summary>
    Public Sub CarregaCodigoArquivo()

        Try

            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    .idlojaArquivoDigital = Idloja
                    .nomearquivo = txtNomeArquivo.Text
                    .CarregaCodigoArquivo()
                    txtcodigoArquivo.Text = .idArquivoDigital
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the drawer code from the archive and drawer name text boxes and shows
    ''' idArquivoDigitalGaveta in txtcodigoGaveta. The archive name goes into
    ''' nomearquivoArquivoDigital here, not into nomearquivo.
    ''' </summary>
    Public Sub CarregaCodigoGaveta()

        Try

            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    .idlojaArquivoDigitalGaveta = Idloja
                    .nomearquivoArquivoDigital = txtNomeArquivo.Text
                    .nomegaveta = txtNomeGaveta.Text
                    .CarregaCodigoGaveta()
                    txtcodigoGaveta.Text = .idArquivoDigitalGaveta
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the folder code from the archive, drawer and folder name text boxes through the
    ''' folder-side properties, then shows idArquivoDigitalPasta in txtCodigoPasta.
    ''' </summary>
    Public Sub CarregaCodigoPasta()

        Try
            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    .idlojaArquivoDigitalPasta = Idloja
                    .nomearquivoArquivoDigitalPasta = txtNomeArquivo.Text
                    .nomegavetaArquivoDigitalPasta = txtNomeGaveta.Text
                    .nomepastaArquivoDigitalPasta = txtNomePasta.Text
                    .CarregaCodigoPasta()
                    txtCodigoPasta.Text = .idArquivoDigitalPasta
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Expands every node of the registered-archives tree.
    ''' </summary>
    Public Sub Expandir()

        Try

            tlListaArquivosCadastrados.ExpandAll()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Collapses every node of the registered-archives tree.
    ''' </summary>
    Public Sub Contrair()

        Try

            tlListaArquivosCadastrados.CollapseAll()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves txtDescricaoArquivo as the description of the archive named in txtNomeArquivo. An
    ''' empty description is skipped and never written, so a description cannot be cleared from this
    ''' method.
    ''' </summary>
    Public Sub GravaDescricao()

        Try

            If txtDescricaoArquivo.Text <> "" Then

                If IsNothing(cadastroArquivoDigital) Then
                    cadastroArquivoDigital = New cls_cadastro_arquivo_digital
                End If

                With cadastroArquivoDigital
                    Try
                        .idlojaArquivoDigital = Idloja
                        .nomearquivo = txtNomeArquivo.Text
                        .descricaoarquivoArquivoDigital = txtDescricaoArquivo.Text
                        .AlteraDescricaoArquivo()
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical, "Gw")
                        cadastroArquivoDigital = Nothing
                        Exit Sub
                    End Try

                    cadastroArquivoDigital = Nothing
                End With

            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the stored description of the archive named in txtNomeArquivo and puts it into
    ''' txtDescricaoArquivo.
    ''' </summary>
    Public Sub PesquisaDescricao()

        Try

            If IsNothing(cadastroArquivoDigital) Then
                cadastroArquivoDigital = New cls_cadastro_arquivo_digital
            End If

            With cadastroArquivoDigital
                Try
                    .idlojaArquivoDigital = Idloja
                    .nomearquivo = txtNomeArquivo.Text
                    txtDescricaoArquivo.Text = .PesquisaDescricao()
                Catch ex As Exception
                    MsgBox(ex.Message, vbCritical, "Gw")
                    cadastroArquivoDigital = Nothing
                    Exit Sub
                End Try

                cadastroArquivoDigital = Nothing
            End With

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Keeps a name text box in step with its combo for level 0 (archive), 1 (drawer) or 2
    ''' (folder). The combo text is copied when the box is empty or when the combo's selected index
    ''' differs from the one stored on the last call. For example, if IndexAnteriorArquivo is 2 and
    ''' the user picks item 3, the box is overwritten. If the index is still 2, a name the user
    ''' typed into the box is kept.
    ''' </summary>
    Public Sub AjustaNomeArquivo(ByVal Level As Integer)

        Dim contador As Integer
        Try

            Select Case Level

                Case 0

                    If txtNomeArquivo.Text = "" Then
                        txtNomeArquivo.Text = cboArquivo.Text
                    End If

                    If IndexAnteriorArquivo <> cboArquivo.SelectedIndex Then
                        txtNomeArquivo.Text = cboArquivo.Text
                    End If

                    ' Storing the current index is what lets the next call tell a new selection
                    ' apart from a manual edit of the text box.
                    IndexAnteriorArquivo = cboArquivo.SelectedIndex

                Case 1

                    If txtNomeGaveta.Text = "" Then
                        txtNomeGaveta.Text = cboGaveta.Text
                    End If

                    If IndexAnteriorGaveta <> cboGaveta.SelectedIndex Then
                        txtNomeGaveta.Text = cboGaveta.Text
                    End If

                    IndexAnteriorGaveta = cboGaveta.SelectedIndex

                Case 2

                    If txtNomePasta.Text = "" Then
                        txtNomePasta.Text = cboPasta.Text
                    End If

                    If IndexAnteriorPasta <> cboPasta.SelectedIndex Then
                        txtNomePasta.Text = cboPasta.Text
                    End If

                    IndexAnteriorPasta = cboPasta.SelectedIndex

            End Select

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Dispatches a tree row to the loader for its level: 0 archive, 1 drawer, 2 folder. Any other
    ''' level loads nothing.
    ''' </summary>
    Public Sub CarregaInformacoesLinha(ByVal Level As Integer, ByVal Arquivo As String, ByVal Gaveta As String, ByVal Pasta As String)

        Try

            If Level = 0 Then
                CarregaInformacoesLinhaArquivo(Arquivo)
            End If

            If Level = 1 Then
                CarregaInformacoesLinhaGaveta(Arquivo, Gaveta)
            End If

            If Level = 2 Then
                CarregaInformacoesLinhaPasta(Arquivo, Gaveta, Pasta)
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Shows an archive row, resets the drawer and folder codes to 0 and empties their names, so no
    ''' fields from a previously selected row remain.
    ''' </summary>
    Public Sub CarregaInformacoesLinhaArquivo(ByVal Arquivo As String)

        Try

            ' The combo text is cleared first, so that setting SelectedText replaces the whole
            ' text with the archive name instead of inserting it into the old text.
            cboArquivo.Text = ""
            cboArquivo.SelectedText = Arquivo
            txtNomeArquivo.Text = Arquivo

            txtcodigoGaveta.Text = 0
            txtNomeGaveta.Text = ""

            txtCodigoPasta.Text = 0
            txtNomePasta.Text = ""

            ' These lookups read txtNomeArquivo, so they must run after it is set above.
            PesquisaDescricao()
            CarregaCodigoArquivo()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a drawer row. It first loads the parent archive, which also clears the drawer and
    ''' folder fields, and then fills the drawer part.
    ''' </summary>
    Public Sub CarregaInformacoesLinhaGaveta(ByVal Arquivo As String, ByVal Gaveta As String)

        Try

            CarregaInformacoesLinhaArquivo(Arquivo)

            ' The drawer combo is loaded before its text is set. This runs after the archive step,
            ' which has just set the archive name.
            CarregarComboGaveta()

            cboGaveta.Text = ""
            cboGaveta.SelectedText = Gaveta
            txtNomeGaveta.Text = Gaveta

            txtCodigoPasta.Text = 0
            txtNomePasta.Text = ""

            CarregarComboPasta()
            ' Runs after txtNomeArquivo and txtNomeGaveta hold the row's names, because the
            ' profile and code lookups read those boxes.
            CarregaPerfil(True)
            CarregaCodigoGaveta()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a folder row by loading the archive, then the drawer and then the folder. Each combo
    ''' is reloaded and its text set before the next level, and the profiles are loaded at folder
    ''' level.
    ''' </summary>
    Public Sub CarregaInformacoesLinhaPasta(ByVal Arquivo As String, ByVal Gaveta As String, ByVal Pasta As String)

        Try

            CarregaInformacoesLinhaArquivo(Arquivo)

            cboGaveta.Text = ""
            CarregarComboGaveta()
            cboGaveta.SelectedText = Gaveta
            txtNomeGaveta.Text = Gaveta

            CarregarComboPasta()
            cboPasta.Text = ""
            cboPasta.SelectedText = Pasta
            txtNomePasta.Text = Pasta

            ' CarregaPerfil(False) reads cboPasta.Text, which is set just above. The drawer and
            ' folder codes are looked up last, from the name boxes filled in this method.
            CarregaPerfil(False)
            CarregaCodigoGaveta()
            CarregaCodigoPasta()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number.ToString(), Err.Description, ex)
        End Try

    End Sub

End Class
