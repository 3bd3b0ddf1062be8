' Maintains the customer categories of the logged-in store in a form with a DevExpress grid and
' two text boxes. Every operation fills the shared cls_cadastro_categoria_clientes instance (id,
' description, store id) and then calls one of its methods. Clicking a grid row, or moving through
' the grid with the arrow or page keys, copies that row into the text boxes. Saving then updates
' that row; a blank code inserts a new one. Deleting acts on the focused grid row and not on the
' text boxes. Novo rebuilds the columns and reloads the grid after each successful change.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Alerter
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient

Public Class frm_cadastro_categoriaclientes

    'Variaveis usadas nesse form
    Dim categoriaSelecionada As Double

    'Instancia da classe
    Private cadastroCategoriaCliente As New cls_cadastro_categoria_clientes

#Region "CRUD FORM"

    ''' <summary>
    ''' Clears the editors, recreates the columns and then binds the data, so the grid shows the
    ''' store's current categories with empty fields ready for a new entry.
    ''' </summary>
    Private Sub Novo()
        Try
            txtCodigoCategoriaCliente.Text = ""
            txtCategoria.Text = ""
            CriaColunaGrid()
            CarregaGrid()
            txtCategoria.Focus()
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Excluir()
        Try
            Dim Dt As New DataTable
            ' With an empty grid nothing happens and no message is shown.
            If grdViewCategoriaCliente.RowCount > 0 Then
                Dim dr As DataRow
                Dim DescricaoCategoria As String = ""

                ' The deleted record is the focused grid row, which may differ from what the text
                ' boxes show if the user edited them; a null row ends the deletion silently.
                dr = grdViewCategoriaCliente.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    ' The id goes through its string form into a Double; a value that is not
                    ' numeric throws and lands in the outer handler.
                    categoriaSelecionada = Convert.ToDouble(dr.Item("id").ToString())
                    DescricaoCategoria = dr.Item("Categoria").ToString()
                Else
                    Exit Sub
                End If

                'verifica se categoriaSelecionada esta dentrada de um filtro de busca e tambem se ele é vazio
                If IsNumeric(categoriaSelecionada) And categoriaSelecionada = 0 Then
                    MsgBox("Informar categoria a ser excluida, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                Else
                    ' VerificaDisponibilidadeExcluir signals that the category cannot be removed
                    ' by throwing; its message is shown and the deletion stops before the
                    ' confirmation.
                    Try
                        cadastroCategoriaCliente.idCategoria = categoriaSelecionada
                        cadastroCategoriaCliente.descricaoCategoria = DescricaoCategoria
                        'passando id loja 
                        cadastroCategoriaCliente.IdLojaCadastro = mdllicenca.Idloja
                        'verifica disponibilidade
                        cadastroCategoriaCliente.VerificaDisponibilidadeExcluir()

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                    ' DefaultButton2 makes No the default, so a stray Enter (which the grid also
                    ' routes here) does not confirm the deletion.
                    If MsgBox("Deseja realmente excluir a categoria: " & DescricaoCategoria & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                        Try
                            If cadastroCategoriaCliente.Excluir Then
                                MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
                                Novo()
                                CarregaGrid()
                                ' Clears the selection so a later deletion cannot reuse the
                                ' removed id.
                                categoriaSelecionada = Nothing
                            Else
                                MsgBox("Ocorreu um erro no processo de exclusão, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' With GravaMultiEmpresa True, an empty id is sent so the class gets no existing code, and the
    ''' multi-company prompt, the success message and the form reset are skipped.
    ''' </summary>
    Public Sub Gravar(Optional GravaMultiEmpresa As Boolean = False)
        Try
            ' Normalises the text before the empty check and the duplicate check: for example "
            ' bronze " becomes "BRONZE", so whitespace-only input counts as empty.
            txtCategoria.Text = Trim(UCase(RemoveAcentos(txtCategoria.Text)))
            If txtCategoria.Text = "" Then
                MsgBox("Descrição da categoria não informada, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCategoria.Focus()
                Exit Sub
            End If

            'passando loja
            cadastroCategoriaCliente.IdLojaCadastro = mdllicenca.Idloja

            If GravaMultiEmpresa = False Then
                ' The code box is blank for a new category and holds the row id after a grid
                ' selection, which is how the class is given an existing id to update.
                cadastroCategoriaCliente.idCategoria = txtCodigoCategoriaCliente.Text
            Else
                cadastroCategoriaCliente.idCategoria = ""
            End If


            cadastroCategoriaCliente.descricaoCategoria = txtCategoria.Text

            'Verifica se Categoria de cliente ja existe
            Try
                ' A duplicate is reported by a thrown exception whose message is shown; nothing is
                ' saved in that case.
                cadastroCategoriaCliente.VerificaCategoriaClienteExiste()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            'finalmente grava 
            If cadastroCategoriaCliente.Gravar Then

                If GravaMultiEmpresa = False Then
                    ' A non-numeric code means this was an insertion, so the offer to copy it to
                    ' other companies only appears for new categories and only when
                    ' VerificaEmpresaUsuarioPerfil returns True.
                    If Not IsNumeric(txtCodigoCategoriaCliente.Text) Then
                        If VerificaEmpresaUsuarioPerfil() = True Then
                            If MsgBox("Deseja que a inclusão no cadastro de categoria de clientes seja efetuada nas outras empresas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbYes Then
                                ' The form name is stored before the modal dialog opens so the
                                ' selection dialog can tell which form called it; the success
                                ' message waits until the dialog closes.
                                MisaLix.FormChamaEmpresa = Me.Name
                                frm_selecao_empresas.ShowDialog()
                            End If
                        End If
                    End If

                    MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
                    Novo()
                End If
            Else
                MsgBox("Houve um erro no processo de gravação da categoria, operação cancelada.", MsgBoxStyle.Critical, "Gw")
            End If
            ' Focus returns to the description field after both success and failure so the user
            ' can keep typing.
            txtCategoria.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "FUNCOES GRID"

    ''' <summary>
    ''' Defines four columns (id, Categoria, Data, Operador) that use the same flags and differ only
    ''' in name and format type; the names must match the fields returned by
    ''' CarregaCategoriaCliente.
    ''' </summary>
    Private Sub CriaColunaGrid()
        Try
            'cria as colunas
            grdViewCategoriaCliente.Columns.Clear()
            'cria as colunas
            '(grid view, grid control, testa _somaValoresColunas, valor da coluna, formato da coluna, fixa coluna, esconde coluna, valor manipulado, testa GroupSummaryType, exibe coluna ao arrastar, grupo sumario?, tipo de sumarizacao, exibe footer?, valor do footer, valor sumarizado?, 
            'mda nome display?, permite edicao?, permite sort?, permite agrupar?, permite invert sort group?, permite ordenar?, permite remover?, permite resize?, permite filtrar?, alinhamento? o padrao eh near, visivel ao arrastar? o padrao eh true, largura da coluna, visible?, exibe coluna no group by?, 
            '(Esta funcao monta o resumo no rodape(Footer), as funcoes podem ser passadas por parametro tais como: 
            'Max, Sum, Min, Count, Average), mascara de caracteres para cada coluna(usada maior em codigo de barras)
            CriaColunaGridGeral(grdViewCategoriaCliente, grdControlCategoriaCliente, False, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCategoriaCliente, grdControlCategoriaCliente, False, "Categoria", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCategoriaCliente, grdControlCategoriaCliente, False, "Data", CType(-1, FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCategoriaCliente, grdControlCategoriaCliente, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Because Novo runs this before CarregaGrid, the row height set here is later
            ' replaced: RowAutoHeight ends up False after loading.
            grdViewCategoriaCliente.BestFitColumns()
            'esta opcao quando true mantem as colunas ajustadas a grid e nao permite resize
            grdViewCategoriaCliente.OptionsView.ColumnAutoWidth = False
            grdViewCategoriaCliente.OptionsView.RowAutoHeight = True

        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh query for the current store; clearing DataSource first makes the
    ''' grid drop the previous result before the new table is assigned.
    ''' </summary>
    Private Sub CarregaGrid()

        Try
            grdControlCategoriaCliente.DataSource = Nothing
            'passando loja
            cadastroCategoriaCliente.IdLojaCadastro = mdllicenca.Idloja
            'carrega grid
            grdControlCategoriaCliente.DataSource = cadastroCategoriaCliente.CarregaCategoriaCliente()
            ' The default filter and the auto-filter row are applied after binding, so they work
            ' on the loaded columns.
            PadraoFiltro(Me.grdViewCategoriaCliente)
            grdViewCategoriaCliente.BestFitColumns()
            'esta opcao quando true mantem as colunas ajustadas a grid e nao permite resize
            grdViewCategoriaCliente.OptionsView.ColumnAutoWidth = False
            'Esta propriedade define o tamanho da linha do grid
            grdViewCategoriaCliente.OptionsView.RowAutoHeight = False
            'esta opcao habilita a linha de filtro automatico
            grdViewCategoriaCliente.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "FUNCOES GRID"
    Private Sub Imprimir()
        Try
            ' An empty grid prints nothing and gives no message.
            If grdViewCategoriaCliente.RowCount > 0 Then
                grdViewCategoriaCliente.OptionsPrint.PrintDetails = True
                grdViewCategoriaCliente.OptionsPrint.UsePrintStyles = True
                'Aqui podemos mudar cor e fonte do sumário e rodapé
                grdViewCategoriaCliente.AppearancePrint.GroupFooter.BackColor = Color.White
                'Aqui podemos mudar cor e fonte do sumário e rodapé
                grdViewCategoriaCliente.AppearancePrint.GroupFooter.Font = New Font(grdViewCategoriaCliente.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                'Aqui podemos mudar cor e fonte do total do sumário e rodapé
                grdViewCategoriaCliente.AppearancePrint.FooterPanel.Font = New Font(grdViewCategoriaCliente.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                'Aqui podemos mudar cor e fonte do total do sumário e rodapé
                grdViewCategoriaCliente.AppearancePrint.FooterPanel.BackColor = Color.White

                Dim Titulo As String
                Titulo = "Categoria de Clientes"
                ' The report takes the grid as it is shown, with the fixed title and a subtitle
                ' holding the current date and time in the machine's format.
                FormataImpressaoRelatorio(Me.grdControlCategoriaCliente, Titulo, "Data Impressão:" & Date.Now, False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

#Region "Outras Funcoes"

    Private Sub Voltar()
        Try
            ' A confirmation is asked only when the description box has text; No is the default,
            ' and an empty box closes the form right away.
            If txtCategoria.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into the editors and the selection field; after this, Gravar sees a
    ''' numeric code and updates that category instead of inserting one.
    ''' </summary>
    Private Sub CarregaCategoriaClienteGrid()
        Try
            If grdViewCategoriaCliente.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewCategoriaCliente.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    categoriaSelecionada = Convert.ToDouble(dr.Item("id").ToString())
                    ' The id passes through Double before going to the text box, so an id of "7"
                    ' shows as "7" and is later treated as numeric.
                    txtCodigoCategoriaCliente.Text = Convert.ToDouble(dr.Item("id").ToString())
                    txtCategoria.Text = dr.Item("Categoria").ToString()
                End If
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "EVENTOS FORM"
    ''' <summary>
    ''' Novo runs first so the grid is filled before the form appears; the minimize button is turned
    ''' off only when FormSelecionaCategoriaCliente holds "FORM_CATEGORIA_CLIENTE".
    ''' </summary>
    Private Sub frm_cadastro_categoriaclientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Novo()

        If FormSelecionaCategoriaCliente = "FORM_CATEGORIA_CLIENTE" Then
            Me.MinimizeBox = False
        Else
            Me.MinimizeBox = True
        End If

        'Exibe a loja em que o usuario esta logado
        lblEmpresa.Caption = mdllicenca.NomeFantasia
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar(False)
    End Sub

    Private Sub btnExcluir_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Try
            Excluir()
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F5 saves, F3 clears, F8 deletes the focused row and Esc closes. The form
    ''' receives them while a child control has focus only if KeyPreview is enabled.
    ''' </summary>
    Private Sub frm_cadastro_categoriaclientes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.F5 Then
                Gravar(False)
            ElseIf e.KeyValue = Keys.F3 Then
                Novo()
            ElseIf e.KeyValue = Keys.F8 Then
                Excluir()
            ElseIf e.KeyValue = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The click has already moved the focus to the clicked row, so the row read here is the one
    ''' the user clicked.
    ''' </summary>
    Private Sub grdCategoriaDeClientes_Click(sender As Object, e As EventArgs) Handles grdControlCategoriaCliente.Click
        Try
            CarregaCategoriaClienteGrid()

        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnGravaCategoriaClientes_Click(sender As Object, e As EventArgs) Handles btnGravaCategoriaClientes.Click
        Gravar(False)
    End Sub

    ''' <summary>
    ''' Delete on the grid starts the same checked and confirmed deletion as the toolbar button.
    ''' </summary>
    Private Sub grdCategoriaDeClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCategoriaCliente.KeyDown
        Try
            If (e.KeyValue = Keys.Delete) Then
                Excluir()
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdCategoriaDeClientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grdControlCategoriaCliente.KeyPress
        Try
            ' Enter in the grid also leads to deletion; its confirmation defaults to No.
            If e.KeyChar = ChrW(13) Then
                Excluir()
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdCategoriaDeClientes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCategoriaCliente.KeyUp
        Try
            ' Handled on KeyUp so the focused row has already moved; only Up, Down, PageUp and
            ' PageDown reload the editors, so Home or End leave the old values in place.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaCategoriaClienteGrid()
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCategoria_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCategoria.KeyDown
        Try
            ' Enter in the description box saves, which gives the save button's behaviour without
            ' the mouse.
            If (e.KeyCode = Keys.Enter) Then
                Gravar(False)
            End If
        Catch ex As Exception
            'Mensagem de falha
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
