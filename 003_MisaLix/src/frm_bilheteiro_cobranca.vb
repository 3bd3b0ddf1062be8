' Keeps named ticket-office charges for the current store, where each charge is a title tied to
' one or more services and a set of profiles, stored as rows of gw_bilheteiro_cobranca. The user
' types a service code, ConsultaProduto fills the description and price labels, and
' GravaProdutoLista appends the service to the in-memory DadosProdutoLista bound to the services
' grid. GravaCobranca saves by marking any live rows with the same title as deleted and inserting
' one row per ticked service, each carrying the same semicolon-joined profile list. The list grid
' shows one line per saved title. Clicking a line or moving to it with the arrow keys runs
' CarregaDadosForm, which reloads that title's services and reticks its profiles, and
' ExcluiCobranca soft-deletes it. Load must run first, because it defines the table and grid
' columns that every other method reads by name.
Imports System.Data.OleDb
Imports System.Data
Imports DevExpress.XtraEditors.Repository
Public Class frm_bilheteiro_cobranca

    ''' <summary>
    ''' Its columns are defined in Load. Rows stay here until a saved charge is loaded or the form
    ''' closes, so NovoForm only unticks them.
    ''' </summary>
    Dim DadosProdutoLista As New DataTable 'utilizado para carregar os serviços selecionados nesta ficha 

    Dim DadosResultado As New DataTable 'utilizado no carregamento do resultado do bilheteiro (is false)
    Private Sub VoltarTela()
        Me.Close()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        AbreConsulta()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        VoltarTela()
    End Sub

    Private Sub txtcodigo_GotFocus(sender As Object, e As EventArgs) Handles txtcodigo.GotFocus
        txtcodigo.BackColor = Color.Yellow
    End Sub

    Private Sub txtcodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcodigo.KeyDown
        ' Enter adds the looked-up service to the list.
        If e.KeyCode = Keys.Enter Then
            GravaProdutoLista()
        End If
    End Sub
    ''' <summary>
    ''' Checks that the code is numeric and that a lookup found a description, then appends the
    ''' service unless its code is already listed. New rows get Check "0", so an added service is
    ''' not saved until the user ticks it. Both the add and the duplicate path end in NovoProduto,
    ''' which clears the inputs for the next code.
    ''' </summary>
    Private Sub GravaProdutoLista()
        Try
            If Not IsNumeric(txtcodigo.Text) Then
                MsgBox("Necessário informar o código do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtcodigo.Focus()
                Exit Sub
            End If
            ' ConsultaProduto fills the description only when an active service with this code
            ' exists for the store, so an empty label means the code was not found.
            If Me.lbldescricao.Text = "" Then
                MsgBox("Necessário informar o código do produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtcodigo.Focus()
                Exit Sub
            End If
            If DadosProdutoLista.Rows.Count > 0 Then 'é necessário este bloco caso o usuario opte por adicionar vários produtos de um mesmo código
                For i = 0 To DadosProdutoLista.Rows.Count - 1
                    ' Código is a Double column compared with the typed text, so typing 12 matches
                    ' a stored 12. A match means the code is already listed, and nothing is added.
                    If DadosProdutoLista.Rows(i)("Código") = Me.txtcodigo.Text Then
                        NovoProduto()
                        Exit Sub
                    End If
                Next
            End If
            DadosProdutoLista.Rows.Add("0", txtcodigo.Text, lbldescricao.Text, lblvalor.Text)
            Me.grdControlProdutos.DataSource = DadosProdutoLista
            grdViewProdutos.BestFitColumns()
            NovoProduto()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    'Este procedimento limpa os dados de ficha e coloca o ponteiro novamente em txtcodigo
    Private Sub NovoProduto()
        Try
            Me.txtcodigo.Text = ""
            Me.lbldescricao.Text = ""
            Me.lblvalor.Text = ""
            Me.txtcodigo.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtcodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcodigo.KeyPress
        ' Each typed key is replaced by whatever SomenteNumeros returns for it before the box
        ' handles it.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtcodigo_LostFocus(sender As Object, e As EventArgs) Handles txtcodigo.LostFocus
        txtcodigo.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Runs on every edit, so the labels follow the code as it is typed. Non-numeric text empties
    ''' the box and labels first, and the lookup then finds nothing.
    ''' </summary>
    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged
        If Not IsNumeric(txtcodigo.Text) Then
            txtcodigo.Text = ""
            lbldescricao.Text = ""
            lblvalor.Text = ""
        End If
        ConsultaProduto()
    End Sub
    Private Sub ConsultaProduto()
        Try
            If IsNumeric(txtcodigo.Text) Then
                Dim tabela As New DataTable
                ' Only rows flagged as services (servico=1), not deleted, belonging to the current
                ' store and with exactly this code qualify. The code is escaped because it sits
                ' inside a quoted literal. If several rows match, the first returned row is used.
                tabela = RealizaConecaoMysqlDataTable("select descricao,valor_venda from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaSql(txtcodigo.Text) & "' and servico=1")
                If tabela.Rows.Count > 0 Then
                    lbldescricao.Text = tabela.Rows(0)("descricao")
                    ' The price is shown in Brazilian currency format. GravaProdutoLista copies
                    ' this label text into the Valor column.
                    lblvalor.Text = FormataMoedaBrasil2CasasDecimais(tabela.Rows(0)("valor_venda"))
                    tabela = Nothing
                Else
                    lbldescricao.Text = ""
                    lblvalor.Text = ""
                End If
            Else
                lbldescricao.Text = ""
                lblvalor.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_bilheteiro_cobranca_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' A disabled form ignores all shortcut keys.
        If Me.Enabled = False Then Exit Sub


        ' These keys match the ribbon captions. KeyPreview lets the form see them before the focused control.
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then GravaCobranca()
        If e.KeyCode = Keys.F8 Then ExcluiCobranca()
        If e.KeyCode = Keys.Escape Then VoltarTela()
        If e.KeyCode = Keys.F2 Then AbreConsulta()
    End Sub
    Private Sub AbreConsulta()
        Try
            ' The shared FormConsultaPadrao value is set before frm_consulta_padrao opens modally,
            ' so it is already in place for as long as that dialog is shown.
            FormConsultaPadrao = "BILHETERIA COBRANCA"
            frm_consulta_padrao.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_bilheteiro_cobranca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Uppercases every character typed on the form before the focused control gets it, so
        ' titles reach the controls in capitals.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The order matters. Tables and grid columns are created before any data is bound, the list of
    ''' saved charges is loaded, and only then does NovoForm reset the input area and focus the
    ''' title.
    ''' </summary>
    Private Sub frm_bilheteiro_cobranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txtcodigo.Text = ""
        Me.lbldescricao.Text = ""
        ' The price label starts at 0,00 in Brazilian notation while the description is empty.
        Me.lblvalor.Text = "0,00"

        DadosProdutoLista.Rows.Clear()
        DadosProdutoLista.Columns.Clear()
        ' Check has no declared type, so it holds the strings "0" and "1" written by the check
        ' editor and by this class.
        DadosProdutoLista.Columns.Add("Check")
        DadosProdutoLista.Columns.Add("Código", GetType(Double))
        DadosProdutoLista.Columns.Add("Descrição", GetType(String))
        DadosProdutoLista.Columns.Add("Valor", GetType(Double))

        DadosResultado.Columns.Clear()
        DadosResultado.Rows.Clear()
        DadosResultado.Columns.Add("Check")
        DadosResultado.Columns.Add("Resultado", GetType(String))

        ' One editor is shared by the services, profile and result grids. It maps a ticked box to
        ' "1" and an unticked one to "0", which is why every Check comparison here tests the
        ' string "1". An empty string shows as the grayed state.
        Dim checkEdit1 As New RepositoryItemCheckEdit()
        checkEdit1.ValueChecked = "1"
        checkEdit1.ValueUnchecked = "0"
        checkEdit1.ValueGrayed = ""

        ' The column must be created before the next line gives Columns(0) the check editor,
        ' because index 0 is the first column created on this view.
        CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Check", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewProdutos.Columns(0).ColumnEdit = checkEdit1
        CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        ' {0:c2} displays Valor as currency with two decimals in the current culture.
        CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewProdutos.OptionsView.ShowGroupPanel = False
        Me.grdViewProdutos.BestFitColumns()

        CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, True, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0D, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewPerfil.Columns(0).ColumnEdit = checkEdit1
        CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "Perfil", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewPerfil.BestFitColumns()
        ' Profiles are bound only after their grid columns exist, so the Check and Perfil fields
        ' line up with the columns created above.
        CarregaPerfil()

        CriaColunaGridGeral(grdViewResultado, grdControlResultado, True, "Check", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0D, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewResultado.Columns(0).ColumnEdit = checkEdit1
        CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "Perfil", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Me.grdViewResultado.BestFitColumns()
        CarregaResultado()


        CriaColunaGridGeral(grdViewLista, grdControlLista, True, "Título", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewLista, grdControlLista, False, "Perfil", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewLista, grdControlLista, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewLista, grdControlLista, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0D, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CarregaCobranca()
        ' The saved-charge list is loaded before NovoForm clears the title and ticks.
        NovoForm()
        Me.txttitulo.Select()
    End Sub

    Private Sub CarregaResultado()
        Try
            ' Binds DadosResultado, whose columns were defined in Load, to the result grid.
            Me.grdControlResultado.DataSource = DadosResultado
            grdViewResultado.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh two-column table with every active profile of the store, unticked and in
    ''' alphabetical order, and binds it. Any ticks made before the call are lost.
    ''' </summary>
    Private Sub CarregaPerfil()
        Try
            Dim tabela4, tabela2 As New DataTable
            tabela4.Columns.Clear()
            tabela4.Columns.Add("Check")
            tabela4.Columns.Add("Perfil", GetType(String))
            tabela2 = RealizaConecaoMysqlDataTable("select perfil from gw_perfil where excluido=0 and idloja='" & Idloja & "' order by perfil asc")
            If tabela2.Rows.Count > 0 Then
                For i = 0 To tabela2.Rows.Count - 1
                    ' Every profile starts with Check "0", so the user must tick at least one
                    ' before GravaCobranca accepts the charge.
                    tabela4.Rows.Add("0", tabela2.Rows(i)("perfil"))
                Next
            End If

            Me.grdControlPerfil.DataSource = tabela4
            Me.grdViewPerfil.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaProdutoLista()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GravaCobranca()
    End Sub
    ''' <summary>
    ''' Saves the charge named in txttitulo. It needs a non-empty title, at least one ticked service
    ''' and at least one ticked profile, and it shows a message and stops at the first check that
    ''' fails. The title is normalised first, so lookups and replacement by title compare the same
    ''' uppercase, accent-free text.
    ''' </summary>
    Private Sub GravaCobranca()
        Try
            Me.txttitulo.Text = UCase(RemoveAcentos(txttitulo.Text)) 'este trecho objetiva remover acentos principalmente utilzar remover acentos para tornar o texto funcional na busca
            If Me.txttitulo.Text = "" Then
                MsgBox("Necessário informar o Título da Cobrança!", MsgBoxStyle.Critical, "Gw")
                txttitulo.Focus()
                Exit Sub
            End If

            ' These RowCount tests only require the grids to have rows. The loops below
            ' additionally require at least one ticked row in each grid.
            If Me.grdViewProdutos.RowCount > 0 Then
            Else
                MsgBox("Necessário informar o Serviço,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If Me.grdViewPerfil.RowCount > 0 Then
            Else
                MsgBox("Necessário informar o Perfil,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Me.txttitulo.Focus()
            Dim flag, flag2 As Boolean
            flag = False
            flag2 = False
            For i = 0 To grdViewProdutos.DataRowCount - 1
                grdViewProdutos.SelectRow(i)
                If grdViewProdutos.GetRowCellValue(i, "Check") = "1" Then
                    flag = True
                    Exit For
                End If
            Next

            If flag = False Then
                MsgBox("Necessário selecionar o Serviço,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            For i = 0 To grdViewPerfil.DataRowCount - 1
                grdViewPerfil.SelectRow(i)
                If grdViewPerfil.GetRowCellValue(i, "Check") = "1" Then
                    flag2 = True
                    Exit For
                End If
            Next
            If flag2 = False Then
                MsgBox("Necessário selecionar o Perfil,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Builds the profile value stored on every row by joining ticked names with semicolons
            ' in grid order. With A and C ticked out of A, B and C, the result is "A;C".
            ' CarregaDadosForm splits on the same separator.
            Dim perfil As String = ""
            For i = 0 To grdViewPerfil.DataRowCount - 1
                grdViewPerfil.SelectRow(i)
                If grdViewPerfil.GetRowCellValue(i, "Check") = "1" Then
                    If perfil = "" Then
                        perfil = grdViewPerfil.GetRowCellValue(i, "Perfil").ToString
                    Else
                        perfil = perfil & ";" & grdViewPerfil.GetRowCellValue(i, "Perfil").ToString
                    End If

                End If

            Next

            ' Saving under an existing title replaces that charge. Every live row with the title
            ' is marked deleted before the new rows go in, so the list keeps a single current
            ' version.
            RealizaConecaoMysqlDataTable("update gw_bilheteiro_cobranca set excluido=1 where excluido=0 and idloja='" & Idloja & "' and titulo='" & EscapaSql(txttitulo.Text) & "'")
            For i = 0 To grdViewProdutos.DataRowCount - 1
                grdViewProdutos.SelectRow(i)
                ' Only ticked services are written, one row each. Unticked rows stay in the grid
                ' but are not stored. Every row also records the cash register number, the
                ' operator and the current timestamp.
                If grdViewProdutos.GetRowCellValue(i, "Check") = "1" Then
                    RealizaConecaoMysqlDataTable("insert into gw_bilheteiro_cobranca (numero_caixa,idloja,codigo_operador,nome_operador,datahora,titulo,codigo_produto,descricao_produto,valor,perfil) values ('" & NumeroCaixa & "','" & Idloja & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(txttitulo.Text) & "','" & EscapaSql(grdViewProdutos.GetRowCellValue(i, "Código").ToString) & "','" & EscapaSql(grdViewProdutos.GetRowCellValue(i, "Descrição").ToString) & "','" & FormataMoedaMysql(grdViewProdutos.GetRowCellValue(i, "Valor").ToString) & "','" & EscapaSql(perfil) & "')")
                End If
            Next
            ' After a save, the title and all ticks are cleared, but the service rows stay in the
            ' grid so they can be reused for another charge.
            txttitulo.Text = ""


            If grdViewPerfil.RowCount > 0 Then
                For i = 0 To grdViewPerfil.DataRowCount - 1
                    grdViewPerfil.SelectRow(i)
                    grdViewPerfil.SetRowCellValue(i, "Check", "0")
                Next
            End If

            If grdViewProdutos.RowCount > 0 Then
                For i = 0 To grdViewProdutos.DataRowCount - 1
                    grdViewProdutos.SelectRow(i)
                    grdViewProdutos.SetRowCellValue(i, "Check", "0")
                Next
            End If
            ' Reloads the list so the saved title appears with its new data.
            CarregaCobranca()

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Me.txttitulo.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the list grid with one line per live title of the store. Because of group by titulo,
    ''' the profile, operator and date shown come from one of that title's rows.
    ''' </summary>
    Private Sub CarregaCobranca()
        Try
            Dim tabela, tabela2 As New DataTable
            tabela2.Columns.Add("Título", GetType(String))
            tabela2.Columns.Add("Perfil", GetType(String))
            tabela2.Columns.Add("Operador", GetType(String))
            tabela2.Columns.Add("Data", GetType(String))

            tabela = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_cobranca where excluido=0 and idloja='" & Idloja & "' group by titulo order by titulo asc")
            If tabela.Rows.Count > 0 Then
                For i = 0 To tabela.Rows.Count - 1
                    tabela2.Rows.Add(tabela.Rows(i)("titulo"), tabela.Rows(i)("perfil"), tabela.Rows(i)("nome_operador"), tabela.Rows(i)("datahora"))
                Next
            End If

            Me.grdControlLista.DataSource = tabela2
            Me.grdViewLista.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    Private Sub txttitulo_EditValueChanged(sender As Object, e As EventArgs) Handles txttitulo.EditValueChanged

    End Sub

    Private Sub txttitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txttitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcodigo.Focus()
        End If
    End Sub

    Private Sub grdControlLista_Click(sender As Object, e As EventArgs) Handles grdControlLista.Click
        CarregaDadosForm()
    End Sub
    ''' <summary>
    ''' Loads the charge focused in the list back into the form. It sets the title, reticks the
    ''' stored profiles and rebuilds the service list from every live row with that title.
    ''' </summary>
    Private Sub CarregaDadosForm()
        Try
            If grdViewLista.RowCount > 0 Then
                Dim linha As DataRow = grdViewLista.GetFocusedDataRow()
                ' The service list is emptied even when no data row turns out to be focused.
                DadosProdutoLista.Rows.Clear()
                If Not IsNothing(linha) Then
                    Dim tabela As New DataTable
                    tabela = RealizaConecaoMysqlDataTable("select * from gw_bilheteiro_cobranca where excluido=0 and idloja='" & Idloja & "' and titulo='" & EscapaSql(linha("Título").ToString) & "'")
                    If tabela.Rows.Count > 0 Then
                        txttitulo.Text = tabela.Rows(0)("titulo")

                        If grdViewPerfil.RowCount > 0 Then
                            ' All profiles are unticked first, so ticks left over from a previous
                            ' charge do not carry over.
                            For i = 0 To grdViewPerfil.DataRowCount - 1
                                grdViewPerfil.SelectRow(i)
                                grdViewPerfil.SetRowCellValue(i, "Check", "0")
                            Next

                            ' Profiles are read from the first row only. GravaCobranca writes the
                            ' same value on every row of a title, so one row is enough. With "A;C"
                            ' stored, rows A and C are ticked and B stays unticked.
                            Dim separa() As String = Split(tabela.Rows(0)("perfil"), ";")
                            If separa.Count > 0 Then
                                For x = 0 To separa.Count - 1
                                    For y = 0 To grdViewPerfil.RowCount - 1
                                        grdViewPerfil.SelectRow(y)
                                        If grdViewPerfil.GetRowCellValue(y, "Perfil").ToString = separa(x) Then
                                            grdViewPerfil.SetRowCellValue(y, "Check", "1")
                                        End If
                                    Next
                                Next
                            End If
                        End If

                        For i = 0 To tabela.Rows.Count - 1
                            ' Each stored service is added already ticked ("1"), so saving again
                            ' without changes writes the same set of services.
                            DadosProdutoLista.Rows.Add("1", tabela.Rows(i)("codigo_produto"), tabela.Rows(i)("descricao_produto"), tabela.Rows(i)("valor"))
                        Next
                    End If
                    Me.grdControlProdutos.DataSource = DadosProdutoLista
                    grdViewProdutos.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlLista_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLista.KeyDown
        ' Delete soft-deletes the focused charge after confirmation.
        If e.KeyCode = Keys.Delete Then ExcluiCobranca()
    End Sub

    ''' <summary>
    ''' Prepares a new entry by clearing the title and unticking every profile and service. The
    ''' service rows themselves remain listed.
    ''' </summary>
    Private Sub NovoForm()
        Try

            txttitulo.Text = ""
            If grdViewPerfil.RowCount > 0 Then
                For i = 0 To grdViewPerfil.DataRowCount - 1
                    grdViewPerfil.SelectRow(i)
                    grdViewPerfil.SetRowCellValue(i, "Check", "0")
                Next
            End If
            If grdViewProdutos.RowCount > 0 Then
                For i = 0 To grdViewProdutos.DataRowCount - 1
                    grdViewProdutos.SelectRow(i)
                    grdViewProdutos.SetRowCellValue(i, "Check", "0")
                Next
            End If

            txttitulo.Focus()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the charge focused in the list after the user confirms. It then reloads the
    ''' list and resets the input area. Nothing happens when the list is empty or has no focused
    ''' data row.
    ''' </summary>
    Private Sub ExcluiCobranca()
        Try

            If grdViewLista.RowCount > 0 Then
                Dim linha As DataRow = grdViewLista.GetFocusedDataRow()
                If Not IsNothing(linha) Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
                    ' deletion.
                    If MsgBox("Você confirma a exclusão desta cobrança:" & vbNewLine & linha("Título").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        ' One update marks every live row of the title as deleted and stamps it
                        ' with the current operator and time, so the deleted rows record who
                        ' removed the charge and when.
                        RealizaConecaoMysqlDataTable("update gw_bilheteiro_cobranca set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Idloja & "' and titulo='" & EscapaSql(linha("Título").ToString) & "'")
                        CarregaCobranca()
                        NovoForm()
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlLista_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlLista.KeyUp
        ' Reloading on KeyUp, after the grid has already moved focus, makes the form show the
        ' newly focused line.
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
            CarregaDadosForm()
        End If

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ExcluiCobranca()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        NovoForm()
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click

    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        ' Delete removes the focused service from the list only, and nothing is written
        ' to the database.
        If e.KeyCode = Keys.Delete Then ExcluirProdutoServico()
    End Sub
    ''' <summary>
    ''' Removes from the list the first row whose code equals the code of the focused row.
    ''' GravaProdutoLista never adds a code twice, so that row is the focused one. The database is
    ''' not touched until the next save.
    ''' </summary>
    Private Sub ExcluirProdutoServico()
        Try

            If DadosProdutoLista.Rows.Count > 0 Then
                Dim linha As DataRow = grdViewProdutos.GetFocusedDataRow()
                If Not IsNothing(linha) Then
                    For i = 0 To DadosProdutoLista.Rows.Count - 1
                        If linha("Código") = DadosProdutoLista.Rows(i)("Código") Then
                            DadosProdutoLista.Rows(i).Delete()
                            Exit For
                        End If
                    Next
                    Me.grdControlProdutos.DataSource = DadosProdutoLista
                    grdViewProdutos.BestFitColumns()
                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    'Protege o texto colocado entre aspas simples no comando SQL
    Private Function EscapaSql(valor As String) As String
        ' Backslashes are doubled because MySQL reads them as escapes inside quoted strings, and
        ' single quotes are doubled so they stay inside the literal. For example, ab'c\d becomes
        ' ab''c\\d.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
End Class
